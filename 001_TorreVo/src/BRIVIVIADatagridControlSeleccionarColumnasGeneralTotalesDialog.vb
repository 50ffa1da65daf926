''' <summary>
''' Lets the user move grid columns between a list of available columns and a list of columns chosen
''' for totals; both lists are tables in the dataset given to the constructor and are shown through
''' two binding sources. Load snapshots both tables, then drops from the available list every name
''' that is already chosen. Each move button edits the tables in place and then calls InitTotales to
''' refresh the two count labels. A chosen row gets a sort number one above the current maximum.
''' Accept only closes with OK and leaves the edits in the dataset, while Cancel rebuilds both
''' tables from the load-time snapshots.
''' </summary>
Public Class BRIVIVIADatagridControlSeleccionarColumnasGeneralTotalesDialog
    Private RowColumnasDisponibles As DatagridControlDataSet.columnastotalesdisponiblesRow = Nothing
    Private RowColumnasVisiblesSeleccionadas As DatagridControlDataSet.columnastotalesRow = Nothing
    ''' <summary>
    ''' Shared scratch for the click handlers; each handler overwrites them before use, so no value
    ''' carries meaning between clicks.
    ''' </summary>
    Private Rows() As DataRow
    Private Row As DataRow = Nothing
    ''' <summary>
    ''' Last sort number handed out. Starting at -1 makes the first number on an empty table 0. It
    ''' is not reset when columnastotales becomes empty, so later numbers continue from the last one
    ''' given.
    ''' </summary>
    Private numConsecutivo As Integer = -1
    Private _Columns As DataGridViewColumnCollection
    ''' <summary>
    ''' Copies taken at load (or by LoadColumnas) that btnCancelar_Click merges back to undo every
    ''' move made in the dialog.
    ''' </summary>
    Private dtOriginalDisponibles As DatagridControlDataSet.columnastotalesdisponiblesDataTable = Nothing
    Private dtOriginalSeleccionadas As DatagridControlDataSet.columnastotalesDataTable = Nothing
    Private _dtgControl As CCLDataGridView = Nothing

    ''' <summary>
    ''' InitializeComponent runs first, then the dataset is assigned. The grid and its column
    ''' collection are kept for LoadColumnas, which reads each column's Visible flag and the grid's
    ''' ColumnaVisible.
    ''' </summary>
    Sub New(ByVal dsDatos As DatagridControlDataSet, ByVal dtgControl As CCLDataGridView)
        InitializeComponent()
        dsDatagridControl = dsDatos
        _dtgControl = dtgControl
        _Columns = _dtgControl.Columns
    End Sub


    ''' <summary>
    ''' The dialog edits this dataset in place, so after the dialog closes the caller reads the
    ''' result here or through its own reference.
    ''' </summary>
    Property Datos() As DatagridControlDataSet
        Get
            Return dsDatagridControl
        End Get
        Set(ByVal dsDatos As DatagridControlDataSet)
            dsDatagridControl = dsDatos
        End Set
    End Property

    Private Sub DatagridControlSeleccionarColumnasDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            bsColumnasDisponibles.DataSource = dsDatagridControl
            bsColumnasVisiblesSeleccionadas.DataSource = dsDatagridControl

            ' Both snapshots are taken before the loop below removes overlapping names, so Cancel
            ' restores the available table exactly as it was passed in.
            dtOriginalDisponibles = CType(dsDatagridControl.columnastotalesdisponibles.Copy(), DatagridControlDataSet.columnastotalesdisponiblesDataTable)
            dtOriginalSeleccionadas = CType(dsDatagridControl.columnastotales.Copy(), DatagridControlDataSet.columnastotalesDataTable)

            Dim Rows() As DataRow
            Dim r As DataRow
            ' Each chosen name must have a matching available row; if Select finds none, Rows(0)
            ' throws and the error goes to CCLUtilidades.ShowError, so the remaining names are not
            ' processed and the count labels are not refreshed.
            For Each r In dsDatagridControl.columnastotales
                Rows = dsDatagridControl.columnastotalesdisponibles.Select("nombre = '" & r("nombre") & "'")
                dsDatagridControl.columnastotalesdisponibles.Rows.Remove(Rows(0))
            Next

            InitTotales()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub LoadColumnas()
        Try
            Dim Columna As DataGridViewColumn

            ' Both tables are rebuilt from the grid's columns, so anything already in them is
            ' discarded.
            numConsecutivo = -1
            dsDatagridControl.columnastotalesdisponibles.Clear()
            dsDatagridControl.columnastotales.Clear()

            ' Numbering goes on from the largest sort number: with max 4 the rows get 5, 6, 7, and so
            ' on. When the table is empty the rows get 0, 1, 2, and so on.
            If Not String.IsNullOrEmpty(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString()) Then
                numConsecutivo = dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString()
            End If
            For Each Columna In _Columns
                ' The counter advances for every column, including ones that are skipped. With max
                ' 4 and three columns where only the middle one is hidden, the visible columns get
                ' 5 and 7 and the hidden one uses up 6.
                numConsecutivo += 1
                If Columna.Visible Then
                    dsDatagridControl.columnastotales.AddcolumnastotalesRow(Columna.Name, Columna.HeaderText, numConsecutivo)

                Else
                    ' A hidden column is offered only when the grid's ColumnaVisible is set for
                    ' it; other hidden columns appear in neither list.
                    If _dtgControl(Columna).ColumnaVisible Then
                        dsDatagridControl.columnastotalesdisponibles.AddcolumnastotalesdisponiblesRow(Columna.Name, Columna.HeaderText)
                    End If
                End If
            Next

            ' The snapshots are refreshed so that Cancel returns to this rebuilt state rather than
            ' to the state at load.
            dtOriginalDisponibles = CType(dsDatagridControl.columnastotalesdisponibles.Copy(), DatagridControlDataSet.columnastotalesdisponiblesDataTable)
            dtOriginalSeleccionadas = CType(dsDatagridControl.columnastotales.Copy(), DatagridControlDataSet.columnastotalesDataTable)

            InitTotales()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub btnDevolverTodas_Click(sender As System.Object, e As System.EventArgs) Handles btnDevolverTodas.Click
        Try
            Dim Row As DataRow

            For Each Row In dsDatagridControl.columnastotales
                RowColumnasVisiblesSeleccionadas = Row

                If Not RowColumnasVisiblesSeleccionadas Is Nothing Then
                    ' A name already in the available list is not added a second time, but the row
                    ' is still dropped from the chosen list by the Clear below.
                    Rows = dsDatagridControl.columnastotalesdisponibles.Select("nombre = '" & RowColumnasVisiblesSeleccionadas.nombre & "'", "")
                    If Rows.Length = 0 Then
                        dsDatagridControl.columnastotalesdisponibles.AddcolumnastotalesdisponiblesRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                    End If
                End If
            Next

            ' Clearing happens after the loop because removing rows while For Each walks the same
            ' table would break the enumeration.
            dsDatagridControl.columnastotales.Clear()

            InitTotales()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnDevolverUna_Click(sender As System.Object, e As System.EventArgs) Handles btnDevolverUna.Click
        Try
            If Not bsColumnasVisiblesSeleccionadas.Current Is Nothing Then
                Row = DirectCast(bsColumnasVisiblesSeleccionadas.Current, DataRowView).Row
                If Not Row Is Nothing Then
                    RowColumnasVisiblesSeleccionadas = Row

                    If Not RowColumnasVisiblesSeleccionadas Is Nothing Then
                        Rows = dsDatagridControl.columnastotalesdisponibles.Select("nombre = '" & RowColumnasVisiblesSeleccionadas.nombre & "'", "")

                        ' If the name is already available, the chosen row is left in place, so
                        ' the button does nothing for that row.
                        If Rows.Length = 0 Then
                            dsDatagridControl.columnastotalesdisponibles.AddcolumnastotalesdisponiblesRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                            dsDatagridControl.columnastotales.RemovecolumnastotalesRow(RowColumnasVisiblesSeleccionadas)
                        End If

                    End If
                End If
            End If
            InitTotales()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub InitTotales()
        Try
            ' The counts are assigned straight to Text, which relies on implicit conversion from
            ' Integer to String. Every move handler calls this after editing the tables.
            lblCantidadDisponibles.Text = dsDatagridControl.columnastotalesdisponibles.Count
            lblCantidadSeleccionadas.Text = dsDatagridControl.columnastotales.Count
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnSeleccionarUna_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarUna.Click
        Try
            If Not bsColumnasDisponibles.Current Is Nothing Then
                Row = DirectCast(bsColumnasDisponibles.Current, DataRowView).Row
                If Not Row Is Nothing Then
                    RowColumnasDisponibles = Row

                    If Not RowColumnasDisponibles Is Nothing Then
                        Rows = dsDatagridControl.columnastotales.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")
                        If Rows.Length = 0 Then
                            ' Compute gives an empty result when the table has no rows, and
                            ' numConsecutivo then keeps its previous value. Example: chosen rows
                            ' numbered 2 and 5 give the new row 6.
                            If Not String.IsNullOrEmpty(dsDatagridControl.columnastotales.Compute("max(consecutivo)", "").ToString()) Then
                                numConsecutivo = dsDatagridControl.columnastotales.Compute("max(consecutivo)", "").ToString()
                            End If
                            numConsecutivo += 1
                            dsDatagridControl.columnastotales.AddcolumnastotalesRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                            ' The row is removed only after its values have been copied into the
                            ' chosen table.
                            dsDatagridControl.columnastotalesdisponibles.RemovecolumnastotalesdisponiblesRow(RowColumnasDisponibles)
                        End If
                    End If
                End If
            End If
            InitTotales()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnSeleccionarTodas_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarTodas.Click
        Try
            Dim Row As DataRow

            For Each Row In dsDatagridControl.columnastotalesdisponibles
                RowColumnasDisponibles = Row

                If Not RowColumnasDisponibles Is Nothing Then
                    Rows = dsDatagridControl.columnastotales.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")
                    If Rows.Length = 0 Then
                        ' The maximum is recomputed for each row added inside this loop, so with
                        ' max 3 the moved rows get 4, 5 and 6 in the order of the available table.
                        If Not String.IsNullOrEmpty(dsDatagridControl.columnastotales.Compute("max(consecutivo)", "").ToString()) Then
                            numConsecutivo = dsDatagridControl.columnastotales.Compute("max(consecutivo)", "").ToString()
                        End If
                        numConsecutivo += 1
                        dsDatagridControl.columnastotales.AddcolumnastotalesRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                    End If
                End If
            Next

            ' A name that was already chosen is not added again but still leaves the available
            ' list here.
            dsDatagridControl.columnastotalesdisponibles.Clear()

            InitTotales()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Try
            ' Both tables are emptied before the merge so that rows added during the dialog do not
            ' survive; the merge then reloads only the snapshot rows.
            dsDatagridControl.columnastotales.Clear()
            dsDatagridControl.columnastotalesdisponibles.Clear()

            dsDatagridControl.columnastotales.Merge(dtOriginalSeleccionadas, True, MissingSchemaAction.Ignore)
            dsDatagridControl.columnastotalesdisponibles.Merge(dtOriginalDisponibles, True, MissingSchemaAction.Ignore)

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' No copying is needed: every move has already been written to the shared dataset.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

End Class
