' Lets the user choose which columns of a CCLDataGridView are shown by moving rows between two
' tables of the shared DatagridControlDataSet: columnas_visibles_seleccionadas (shown) and
' columnas_visibles_disponibles (hidden but allowed). On load the tables are rebuilt from the
' grid's columns and snapshotted. The select and return buttons then move one row or all rows
' between the tables, and each move refreshes the count labels. Every edit goes straight into the
' dataset passed in. Cancel restores the snapshots, while Accept only closes with OK, leaving the
' edited tables in place.
Imports System.Windows.Forms

Public Class BRIVIVIADatagridControlSeleccionarColumnasDialog

    Private RowColumnasDisponibles As DatagridControlDataSet.columnas_visibles_disponiblesRow = Nothing
    Private RowColumnasVisiblesSeleccionadas As DatagridControlDataSet.columnas_visibles_seleccionadasRow = Nothing
    Private Rows As DataRow()
    Private Row As DataRow = Nothing
    ''' <summary>
    ''' Running order value for rows added to the selected table; -1 means no previous maximum has
    ''' been found yet.
    ''' </summary>
    Private numConsecutivo As Integer = -1
    Private _Columns As DataGridViewColumnCollection

    ''' <summary>
    ''' Snapshot copies taken at the end of LoadColumnas, so Cancel can bring both tables back to
    ''' their state when the dialog opened.
    ''' </summary>
    Private dtOriginalDisponibles As DatagridControlDataSet.columnas_visibles_disponiblesDataTable = Nothing
    Private dtOriginalSeleccionadas As DatagridControlDataSet.columnas_visibles_seleccionadasDataTable = Nothing
    Private _dtgControl As CCLDataGridView = Nothing

    ''' <summary>
    ''' The dataset is used in place, not copied, so the caller sees every change made here through
    ''' its own reference or through Datos.
    ''' </summary>
    Sub New(ByVal dsDatos As DatagridControlDataSet, ByVal dtgControl As CCLDataGridView)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.dsDatagridControl = dsDatos
        _dtgControl = dtgControl
        _Columns = _dtgControl.Columns

    End Sub

    Public Property Datos() As DatagridControlDataSet
        Get
            Return dsDatagridControl
        End Get
        Set(ByVal Value As DatagridControlDataSet)
            Me.dsDatagridControl = Value
        End Set
    End Property

    Private Sub DatagridControlSeleccionarColumnasDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Both binding sources point at the same dataset, so the lists follow the table edits
            ' made by the buttons.
            Me.bsColumnasDisponibles.DataSource = Me.dsDatagridControl
            Me.bsColumnasVisiblesSeleccionadas.DataSource = Me.dsDatagridControl

            LoadColumnas()

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds both tables from the grid's current column state, so earlier contents are discarded
    ''' each time the form loads.
    ''' </summary>
    Private Sub LoadColumnas()

        Dim col As DataGridViewColumn

        Try

            numConsecutivo = -1

            Me.dsDatagridControl.columnas_visibles_disponibles.Clear()
            Me.dsDatagridControl.columnas_visibles_seleccionadas.Clear()

            ' Compute over an empty table yields DBNull, whose ToString is empty, so numbering
            ' then starts at 0. Otherwise it continues after the largest consecutivo already in
            ' columnasordenamiento.
            If Not String.IsNullOrEmpty(Me.dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString) Then

                numConsecutivo = CInt(Me.dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString)

            End If

            For Each col In _Columns

                ' The counter advances for every column, hidden ones included, so numbers can have
                ' gaps. For example, with a previous maximum of 3 and columns A visible, B hidden,
                ' C visible, A gets 4 and C gets 6.
                numConsecutivo += 1

                If col.Visible Then

                    Me.dsDatagridControl.columnas_visibles_seleccionadas.Addcolumnas_visibles_seleccionadasRow(col.Name, col.HeaderText, numConsecutivo)

                Else

                    ' Hidden columns are listed as available only when the grid marks them with
                    ' ColumnaVisible; other hidden columns do not appear in either list.
                    If _dtgControl(col).ColumnaVisible Then

                        Me.dsDatagridControl.columnas_visibles_disponibles.Addcolumnas_visibles_disponiblesRow(col.Name, col.HeaderText)

                    End If

                End If

            Next

            ' The Copy calls must follow the loop so the snapshots hold the fully built tables.
            Me.dtOriginalDisponibles = DirectCast(Me.dsDatagridControl.columnas_visibles_disponibles.Copy, DatagridControlDataSet.columnas_visibles_disponiblesDataTable)
            Me.dtOriginalSeleccionadas = DirectCast(Me.dsDatagridControl.columnas_visibles_seleccionadas.Copy, DatagridControlDataSet.columnas_visibles_seleccionadasDataTable)

            InitTotales()

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Copies every selected row to the available table unless a row with the same nombre is
    ''' already there, then empties the selected table.
    ''' </summary>
    Private Sub btnDevolverTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolverTodas.Click

        Try

            For Each ar As DataRow In Me.dsDatagridControl.columnas_visibles_seleccionadas

                RowColumnasVisiblesSeleccionadas = ar

                If RowColumnasVisiblesSeleccionadas IsNot Nothing Then
                    ' Matching is by nombre, which keeps the available table free of duplicates.
                    Rows = Me.dsDatagridControl.columnas_visibles_disponibles.Select("nombre = '" & RowColumnasVisiblesSeleccionadas.nombre & "'", "")

                    If Rows.Length = 0 Then
                        Me.dsDatagridControl.columnas_visibles_disponibles.Addcolumnas_visibles_disponiblesRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                    End If
                End If

            Next

            Me.dsDatagridControl.columnas_visibles_seleccionadas.Clear()

            InitTotales()

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Moves only the highlighted selected row back to the available table.
    ''' </summary>
    Private Sub btnDevolverUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolverUna.Click

        Try

            If bsColumnasVisiblesSeleccionadas.Current IsNot Nothing Then

                Row = DirectCast(Me.bsColumnasVisiblesSeleccionadas.Current, System.Data.DataRowView).Row

                If Row IsNot Nothing Then

                    RowColumnasVisiblesSeleccionadas = Row

                    If RowColumnasVisiblesSeleccionadas IsNot Nothing Then
                        Rows = Me.dsDatagridControl.columnas_visibles_disponibles.Select("nombre = '" & RowColumnasVisiblesSeleccionadas.nombre & "'", "")

                        If Rows.Length = 0 Then
                            Me.dsDatagridControl.columnas_visibles_disponibles.Addcolumnas_visibles_disponiblesRow(RowColumnasVisiblesSeleccionadas.nombre, RowColumnasVisiblesSeleccionadas.titulo)
                            ' The row is removed only when it was added. If its nombre already
                            ' exists in the available table, it stays in the selected table.
                            Me.dsDatagridControl.columnas_visibles_seleccionadas.Removecolumnas_visibles_seleccionadasRow(RowColumnasVisiblesSeleccionadas)
                        End If
                    End If

                End If

            End If

            InitTotales()

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Count goes into the label text through implicit conversion. Every handler that changes a
    ''' table calls this afterwards to keep the labels current.
    ''' </summary>
    Private Sub InitTotales()

        Try

            lblCantidadDisponibles.Text = dsDatagridControl.columnas_visibles_disponibles.Count
            lblCantidadSeleccionadas.Text = dsDatagridControl.columnas_visibles_seleccionadas.Count


        Catch ex As Exception
            Throw ex
        End Try


    End Sub


    ''' <summary>
    ''' Moves the highlighted available row to the end of the selected table's order.
    ''' </summary>
    Private Sub btnSeleccionarUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarUna.Click

        Try

            If bsColumnasDisponibles.Current IsNot Nothing Then

                Row = DirectCast(Me.bsColumnasDisponibles.Current, System.Data.DataRowView).Row

                If Row IsNot Nothing Then

                    RowColumnasDisponibles = Row

                    If RowColumnasDisponibles IsNot Nothing Then

                        Rows = Me.dsDatagridControl.columnas_visibles_seleccionadas.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")

                        If Rows.Length = 0 Then
                            ' The counter is reseeded from the selected table's current maximum.
                            ' When that table is empty, the previous value of numConsecutivo is
                            ' kept instead.
                            If Not String.IsNullOrEmpty(Me.dsDatagridControl.columnas_visibles_seleccionadas.Compute("max(consecutivo)", "").ToString) Then
                                numConsecutivo = CInt(Me.dsDatagridControl.columnas_visibles_seleccionadas.Compute("max(consecutivo)", "").ToString)
                            End If

                            ' For example, if the selected table's highest consecutivo is 6, the
                            ' new row receives 7.
                            numConsecutivo += 1

                            Me.dsDatagridControl.columnas_visibles_seleccionadas.Addcolumnas_visibles_seleccionadasRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                            Me.dsDatagridControl.columnas_visibles_disponibles.Removecolumnas_visibles_disponiblesRow(RowColumnasDisponibles)
                        End If

                    End If

                End If

            End If

            InitTotales()

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Appends every available row not already selected, each with the next consecutivo, then
    ''' empties the available table.
    ''' </summary>
    Private Sub btnSeleccionarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodas.Click

        Try

            For Each ar As DataRow In Me.dsDatagridControl.columnas_visibles_disponibles

                RowColumnasDisponibles = ar

                If RowColumnasDisponibles IsNot Nothing Then
                    Rows = Me.dsDatagridControl.columnas_visibles_seleccionadas.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")

                    If Rows.Length = 0 Then
                        ' The maximum is recomputed on each pass, so rows added earlier in this
                        ' loop push the next number up by one each time.
                        If Not String.IsNullOrEmpty(Me.dsDatagridControl.columnas_visibles_seleccionadas.Compute("max(consecutivo)", "").ToString) Then
                            numConsecutivo = CInt(Me.dsDatagridControl.columnas_visibles_seleccionadas.Compute("max(consecutivo)", "").ToString)
                        End If

                        numConsecutivo += 1

                        Me.dsDatagridControl.columnas_visibles_seleccionadas.Addcolumnas_visibles_seleccionadasRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, numConsecutivo)
                    End If
                End If
            Next


            ' The available table is cleared even for rows skipped as duplicates, because those
            ' already exist in the selected table.
            Me.dsDatagridControl.columnas_visibles_disponibles.Clear()

            InitTotales()

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it, so the tables must be
    ''' restored before that line.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Try

            'Cargar informacion inicial
            Me.dsDatagridControl.columnas_visibles_seleccionadas.Clear()
            Me.dsDatagridControl.columnas_visibles_disponibles.Clear()

            ' The tables were emptied just before, so merging the snapshots puts back exactly the
            ' rows present after LoadColumnas.
            Me.dsDatagridControl.columnas_visibles_seleccionadas.Merge(Me.dtOriginalSeleccionadas, True, Data.MissingSchemaAction.Ignore)
            Me.dsDatagridControl.columnas_visibles_disponibles.Merge(Me.dtOriginalDisponibles, True, Data.MissingSchemaAction.Ignore)

            Me.DialogResult = Windows.Forms.DialogResult.Cancel


        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Nothing is undone here, so the caller reads the tables as the user left them.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Try

            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub
End Class
