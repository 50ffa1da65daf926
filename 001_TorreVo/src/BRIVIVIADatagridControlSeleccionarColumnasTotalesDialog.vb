''' <summary>
''' Dialog for moving grid columns between two tables of a shared DatagridControlDataSet: an
''' available list (columnasdisponiblesagrupamiento) and a selected list (columnasagrupamiento). On
''' load it binds both lists to the dataset and snapshots copies of both tables. The move buttons
''' add and remove rows by column name and refresh the count labels after each change. Cancel
''' restores the snapshots. Accept leaves the edited tables in place, so the caller reads the result
''' from the same dataset it passed in.
''' </summary>
Public Class BRIVIVIADatagridControlSeleccionarColumnasTotalesDialog
    Private RowColumnasDisponibles As DatagridControlDataSet.columnasdisponiblesagrupamientoRow = Nothing
    Private RowColumnasVisiblesSeleccionadas As DatagridControlDataSet.columnasagrupamientoRow = Nothing
    Private Rows() As DataRow
    Private Row As DataRow = Nothing
    ''' <summary>
    ''' Running sequence number for rows added to the selected table; it is shared by every move
    ''' handler and by LoadColumnas.
    ''' </summary>
    Private numConsecutivo As Integer = -1
    Private _Columns As DataGridViewColumnCollection

    ''' <summary>
    ''' Snapshots taken on load (and again by LoadColumnas) that Cancel merges back to undo every
    ''' move made while the dialog was open.
    ''' </summary>
    Private dtOriginalDisponibles As DatagridControlDataSet.columnasdisponiblesagrupamientoDataTable = Nothing
    Private dtOriginalSeleccionadas As DatagridControlDataSet.columnasagrupamientoDataTable = Nothing
    Private _dtgControl As CCLDataGridView = Nothing

    ''' <summary>
    ''' The dataset is stored by reference, not copied, so every move in the dialog edits the
    ''' caller's tables directly.
    ''' </summary>
    Public Sub New(ByVal dsDatos As DatagridControlDataSet, ByVal dtgControl As CCLDataGridView)
        MyBase.New()
        InitializeComponent()
        ' Continuar con los procesos que se necesiten para inicializar los datos.
        dsDatagridControl = dsDatos
        _dtgControl = dtgControl
        _Columns = _dtgControl.Columns

    End Sub
    Public Property Datos As DatagridControlDataSet
        Get
            Return dsDatagridControl
        End Get

        Set(ByVal value As DatagridControlDataSet)
            dsDatagridControl = value

        End Set
    End Property

    Private Sub DatagridControlSeleccionarColumnasDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Both binding sources point at the dataset itself; each presumably picks its table
            ' through its DataMember, and its Current row drives the single-move buttons.
            bsColumnasDisponibles.DataSource = dsDatagridControl
            bsColumnasVisiblesSeleccionadas.DataSource = dsDatagridControl
            ' DataTable.Copy copies schema and rows, so later moves do not alter these snapshots.
            dtOriginalDisponibles = dsDatagridControl.columnasdisponiblesagrupamiento.Copy
            dtOriginalSeleccionadas = dsDatagridControl.columnasagrupamiento.Copy
            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds both lists from the grid's columns and retakes the snapshots, so a later Cancel
    ''' returns to this rebuilt state rather than to the state at load.
    ''' </summary>
    Private Sub LoadColumnas()
        Try
            numConsecutivo = -1
            dsDatagridControl.columnasdisponiblesagrupamiento.Clear()
            dsDatagridControl.columnasagrupamiento.Clear()
            'Consultar las columnas visibles
            If Not String.IsNullOrEmpty(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString()) Then
                numConsecutivo = CType(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString(), Integer)
            End If
            ' The counter advances for every column, hidden ones included, so visible columns can
            ' get gaps. For example, with an ordering max of 3 and columns A visible, B hidden, C
            ' visible, A gets 4, B uses up 5, and C gets 6.
            For Each dtgColumn As DataGridViewColumn In _Columns
                numConsecutivo += 1
                If dtgColumn.Visible Then

                    dsDatagridControl.columnasagrupamiento.AddcolumnasagrupamientoRow(dtgColumn.Name, dtgColumn.HeaderText, numConsecutivo)
                Else
                    ' A hidden column is offered as available only when the grid's ColumnaVisible
                    ' flag for it is set; otherwise it appears in neither list.
                    If _dtgControl(dtgColumn).ColumnaVisible Then
                        dsDatagridControl.columnasdisponiblesagrupamiento.AddcolumnasdisponiblesagrupamientoRow(dtgColumn.Name, dtgColumn.HeaderText)

                    End If

                End If
            Next
            dtOriginalDisponibles = dsDatagridControl.columnasdisponiblesagrupamiento.Copy
            dtOriginalSeleccionadas = dsDatagridControl.columnasagrupamiento.Copy
            InitTotales()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub btnDevolverTodas_Click(sender As System.Object, e As System.EventArgs) Handles btnDevolverTodas.Click
        Dim Row As DataRow
        Try
            ' Each selected row is copied back unless a row with the same name is already
            ' available, which avoids duplicates; the selected table is cleared only after the
            ' loop so the enumeration is not disturbed.
            For Each Row In dsDatagridControl.columnasagrupamiento
                RowColumnasVisiblesSeleccionadas = Row
                If Not RowColumnasVisiblesSeleccionadas Is Nothing Then
                    Rows = dsDatagridControl.columnasdisponiblesagrupamiento.Select("nombre = '" + RowColumnasVisiblesSeleccionadas.nombre + "'", "")
                    If Rows.Length = 0 Then
                        dsDatagridControl.columnasdisponiblesagrupamiento.AddcolumnasdisponiblesagrupamientoRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                    End If
                End If
            Next


            dsDatagridControl.columnasagrupamiento.Clear()
            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the current selected row back to available. If a same-named row already exists there,
    ''' nothing is added and the selected row is not removed either.
    ''' </summary>
    Private Sub btnDevolverUna_Click(sender As System.Object, e As System.EventArgs) Handles btnDevolverUna.Click
        Try
            If Not bsColumnasVisiblesSeleccionadas.Current Is Nothing Then
                Row = CType(bsColumnasVisiblesSeleccionadas.Current, DataRowView).Row

                If Not Row Is Nothing Then
                    ' Assigning the untyped DataRow to the typed row field is an implicit
                    ' narrowing conversion; it throws if the row comes from another table.
                    RowColumnasVisiblesSeleccionadas = Row
                    If Not RowColumnasVisiblesSeleccionadas Is Nothing Then
                        Rows = dsDatagridControl.columnasdisponiblesagrupamiento.Select("nombre = '" + RowColumnasVisiblesSeleccionadas.nombre + "'", "")
                        If Rows.Length = 0 Then
                            dsDatagridControl.columnasdisponiblesagrupamiento.AddcolumnasdisponiblesagrupamientoRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                            dsDatagridControl.columnasagrupamiento.RemovecolumnasagrupamientoRow(RowColumnasVisiblesSeleccionadas)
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
            ' Counts are integers assigned straight to Text through implicit conversion; every
            ' move handler calls this so the labels match the tables.
            lblCantidadDisponibles.Text = dsDatagridControl.columnasdisponiblesagrupamiento.Count
            lblCantidadSeleccionadas.Text = dsDatagridControl.columnasagrupamiento.Count
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnSeleccionarUna_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarUna.Click
        Try

            If Not bsColumnasDisponibles.Current Is Nothing Then
                Row = CType(bsColumnasDisponibles.Current, DataRowView).Row

                If Not Row Is Nothing Then
                    RowColumnasDisponibles = Row
                    If Not RowColumnasDisponibles Is Nothing Then
                        ' The name check keeps a column from being selected twice.
                        Rows = dsDatagridControl.columnasagrupamiento.Select("nombre = '" + RowColumnasDisponibles.nombre + "'", "")


                        If Rows.Length = 0 Then
                            ' The next number is the current max plus one, so a selected max of 4
                            ' gives 5. If the selected table is empty, the counter keeps its
                            ' previous value and is simply incremented.
                            If Not String.IsNullOrEmpty(dsDatagridControl.columnasagrupamiento.Compute("max(consecutivo)", "").ToString()) Then
                                numConsecutivo = CType(dsDatagridControl.columnasagrupamiento.Compute("max(consecutivo)", "").ToString(), Integer)
                            End If
                            numConsecutivo += 1
                            dsDatagridControl.columnasagrupamiento.AddcolumnasagrupamientoRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                            dsDatagridControl.columnasdisponiblesagrupamiento.RemovecolumnasdisponiblesagrupamientoRow(RowColumnasDisponibles)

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

            ' The max is recomputed on each pass, so rows added earlier in this loop push the
            ' numbers up: with a max of 2 and three available rows, they get 3, 4 and 5.
            For Each Row As DataRow In dsDatagridControl.columnasdisponiblesagrupamiento
                RowColumnasDisponibles = Row

                If Not RowColumnasDisponibles Is Nothing Then
                    Rows = dsDatagridControl.columnasagrupamiento.Select("nombre = '" + RowColumnasDisponibles.nombre + "'", "")
                    If Rows.Length = 0 Then
                        If Not String.IsNullOrEmpty(dsDatagridControl.columnasagrupamiento.Compute("max(consecutivo)", "").ToString()) Then
                            numConsecutivo = CType(dsDatagridControl.columnasagrupamiento.Compute("max(consecutivo)", "").ToString(), Integer)
                        End If
                        numConsecutivo += 1
                        dsDatagridControl.columnasagrupamiento.AddcolumnasagrupamientoRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                    End If
                End If
            Next
            ' Available rows are removed only after the loop, because removing them during
            ' enumeration would break it.
            dsDatagridControl.columnasdisponiblesagrupamiento.Clear()

            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Try
            ' Both tables are cleared before merging so that rows added during the session do not
            ' remain beside the restored ones.
            dsDatagridControl.columnasagrupamiento.Clear()
            dsDatagridControl.columnasdisponiblesagrupamiento.Clear()
            dsDatagridControl.columnasagrupamiento.Merge(dtOriginalSeleccionadas, True, MissingSchemaAction.Ignore)
            dsDatagridControl.columnasdisponiblesagrupamiento.Merge(dtOriginalDisponibles, True, MissingSchemaAction.Ignore)
            ' Setting DialogResult on a modal form closes it with Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' No copying is needed on accept, because the moves already live in the shared
            ' dataset.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try


    End Sub
End Class
