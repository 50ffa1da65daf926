' Lets the user pick which grid columns to sort by, in what direction and in what priority, by
' moving rows between two tables of a dataset shared with the caller: columnasdisponibles and
' columnasordenamiento. The move buttons work on the row selected in one of the two binding
' sources and refresh the count labels afterwards. Load keeps copies of both tables, so Cancel can
' put them back, while Accept leaves the edits in place. The caller reads Ordenamiento first,
' which builds the sort string and fills OrdenamientoMostrar as a side effect.
Imports System.Data
Imports System.Linq

Public Class BRIVIVIADatagridControlOrdenamientoDialog

    ''' <summary>
    ''' Scratch fields reused by the click handlers for the selected row and for filter results; no
    ''' handler relies on a value left by another.
    ''' </summary>
    Private RowColumnasDisponibles As DatagridControlDataSet.columnasdisponiblesRow = Nothing
    Private RowColumnasOrdenadas As DatagridControlDataSet.columnasordenamientoRow = Nothing
    Private dtOriginalDisponibles As DatagridControlDataSet.columnasdisponiblesDataTable = Nothing
    Private dtOriginalSeleccionadas As DatagridControlDataSet.columnasordenamientoDataTable = Nothing
    Private Rows() As System.Data.DataRow
    Private Row As System.Data.DataRow = Nothing
    ''' <summary>
    ''' Last order number handed out. It starts at -1, so the first column added to an empty table
    ''' gets 0.
    ''' </summary>
    Private numConsecutivo As Integer = -1
    Private _DatagridControl As CCLDatagridControl = Nothing
    ''' <summary>
    ''' Stores the dataset reference, not a copy, so every move made in the dialog changes the
    ''' caller's tables directly. The grid control supplies the access mode and the column indexes.
    ''' </summary>
    Public Sub New(ByVal dsDatos As DatagridControlDataSet, ByVal DatagridControl As CCLDatagridControl)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        dsDatagridControl = dsDatos
        _DatagridControl = DatagridControl
    End Sub
#Region " Variables "
    Private _strOrdenamiento As String = String.Empty
    Private _strOrdenamientoMostrar As String = String.Empty
#End Region

#Region " Properties "
    Public Property Datos() As DatagridControlDataSet
        Get
            Return dsDatagridControl
        End Get
        Set(ByVal value As DatagridControlDataSet)
            dsDatagridControl = value
        End Set
    End Property

    Public ReadOnly Property Ordenamiento() As String
        Get
            Return GetOrdenamiento()
        End Get
    End Property

    Public ReadOnly Property OrdenamientoMostrar() As String
        Get
            Return _strOrdenamientoMostrar
        End Get
    End Property
#End Region

    Private Sub DatagridControlOrdenamientoDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bsColumnasDisponibles.DataSource = dsDatagridControl
            bsColumnasOrdenadas.DataSource = dsDatagridControl
            ' Copies are taken before any edit so that Cancel can restore both tables to their
            ' state when the dialog opened.
            dtOriginalDisponibles = DirectCast(dsDatagridControl.columnasdisponibles.Copy(), DatagridControlDataSet.columnasdisponiblesDataTable)
            dtOriginalSeleccionadas = DirectCast(dsDatagridControl.columnasordenamiento.Copy(), DatagridControlDataSet.columnasordenamientoDataTable)
            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' No extra work is needed here, because the changes are already in the shared dataset.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            ' Both tables are emptied before the merge so that rows added or removed in the dialog
            ' do not survive next to the restored ones.
            dsDatagridControl.columnasordenamiento.Clear()
            dsDatagridControl.columnasdisponibles.Clear()
            dsDatagridControl.columnasordenamiento.Merge(dtOriginalSeleccionadas, True, MissingSchemaAction.Ignore)
            dsDatagridControl.columnasdisponibles.Merge(dtOriginalDisponibles, True, MissingSchemaAction.Ignore)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try


    End Sub

#Region " Private Methods "
    ''' <summary>
    ''' Walks the sort rows by ascending consecutivo and joins their descripcion values with commas,
    ''' adding no comma after the last one. For example, rows A (0) and B (1) give "A &lt;tag&gt;,B
    ''' &lt;tag&gt;". The display string gets the same text with each nombre replaced by its titulo.
    ''' An empty table gives two empty strings.
    ''' </summary>
    Private Function GetOrdenamiento() As String
        Try
            _strOrdenamiento = String.Empty
            _strOrdenamientoMostrar = String.Empty
            Dim intCantidadColumnas As Integer = 0
            Dim intIndiceUltimaColumna As Integer = 0

            ' The count comes from the same ordered Select as the loop, so the last-column index
            ' matches the final iteration.
            intCantidadColumnas = dsDatagridControl.columnasordenamiento.Select("", "consecutivo").Length
            intIndiceUltimaColumna = intCantidadColumnas - 1

            Dim intIterador As Integer = 0

            For Each RowOrden As DatagridControlDataSet.columnasordenamientoRow In dsDatagridControl.columnasordenamiento.Select("", "consecutivo")
                If intIterador = intIndiceUltimaColumna Then
                    ''ULTIMA COLUMNA
                    _strOrdenamiento += RowOrden.descripcion
                    ' Replace acts on the whole descripcion, so if the titulo text also appears in
                    ' the name part, only the name occurrences are swapped.
                    _strOrdenamientoMostrar += RowOrden.descripcion.Replace(RowOrden.nombre, RowOrden.titulo)
                Else
                    _strOrdenamiento += RowOrden.descripcion & ","
                    _strOrdenamientoMostrar += RowOrden.descripcion.Replace(RowOrden.nombre, RowOrden.titulo) & ","
                End If
                intIterador += 1
            Next
            Return _strOrdenamiento
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Moves the selected available column into the sort list. Its direction is taken from this
    ''' button's Tag, its descripcion is "nombre Tag", and its grid column index is stored with it.
    ''' </summary>
    Private Sub btnAscendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscendente.Click
        Try
            If bsColumnasDisponibles.Current IsNot Nothing Then
                RowColumnasDisponibles = DirectCast(DirectCast(bsColumnasDisponibles.Current, System.Data.DataRowView).Row, DatagridControlDataSet.columnasdisponiblesRow)
                If RowColumnasDisponibles IsNot Nothing Then

                    ' In Entity Framework mode only one sort column is allowed, so a second add is
                    ' refused before anything changes.
                    If _DatagridControl.CCLModoDeAccesoADatos = CCLDatagridControl.TipoDeAccesoADatos.EntityFramework Then
                        If (dsDatagridControl.columnasordenamiento.Count > 0) Then
                            CCLUtilidades.ShowAlert("Para este modulo solo se permite el ordenamiento por una columna")
                            Return
                        End If
                    End If

                    ' A column already in the sort list is not added twice, and the available row
                    ' is then left where it is.
                    Rows = dsDatagridControl.columnasordenamiento.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")
                    If Rows.Length = 0 Then
                        ' Compute returns DBNull on an empty table, which converts to an empty
                        ' string. In that case the field keeps its last value. For example, with
                        ' max 2 the new row gets 3.
                        If Not String.IsNullOrEmpty(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString()) Then
                            numConsecutivo = CInt(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString())
                        End If
                        numConsecutivo = numConsecutivo + 1
                        dsDatagridControl.columnasordenamiento.AddcolumnasordenamientoRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, CStr(btnAscendente.Tag), CStr(RowColumnasDisponibles.nombre & " " & btnAscendente.Tag), numConsecutivo, _DatagridControl.CCLDataGridView.Columns(RowColumnasDisponibles.nombre).Index)
                        ' The row is removed only after its values have been copied into the new
                        ' sort row.
                        dsDatagridControl.columnasdisponibles.RemovecolumnasdisponiblesRow(RowColumnasDisponibles)
                    End If
                End If
            End If
            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes both count labels. Every handler that adds or removes rows calls it, while the
    ''' reorder handlers do not, since counts stay the same there.
    ''' </summary>
    Private Sub InitTotales()
        Try
            lblCantidadDisponibles.Text = CStr(dsDatagridControl.columnasdisponibles.Count)
            lblCantidadOrdenadas.Text = CStr(dsDatagridControl.columnasordenamiento.Count)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the ascending handler, with the direction taken from btnDescendente.Tag.
    ''' </summary>
    Private Sub btnDescendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescendente.Click
        Try
            If bsColumnasDisponibles.Current IsNot Nothing Then
                Row = DirectCast(bsColumnasDisponibles.Current, System.Data.DataRowView).Row
                If Row IsNot Nothing Then
                    RowColumnasDisponibles = DirectCast(Row, DatagridControlDataSet.columnasdisponiblesRow)

                    If RowColumnasDisponibles IsNot Nothing Then

                        If _DatagridControl.CCLModoDeAccesoADatos = CCLDatagridControl.TipoDeAccesoADatos.EntityFramework Then
                            If (dsDatagridControl.columnasordenamiento.Count > 0) Then
                                CCLUtilidades.ShowAlert("Para este modulo solo se permite el ordenamiento por una columna")
                                Return
                            End If
                        End If

                        Rows = dsDatagridControl.columnasordenamiento.Select("nombre = '" & RowColumnasDisponibles.nombre & "'", "")
                        If Rows.Length = 0 Then
                            If Not String.IsNullOrEmpty(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString()) Then
                                numConsecutivo = CInt(dsDatagridControl.columnasordenamiento.Compute("max(consecutivo)", "").ToString())
                            End If
                            numConsecutivo = numConsecutivo + 1
                            dsDatagridControl.columnasordenamiento.AddcolumnasordenamientoRow(RowColumnasDisponibles.nombre, RowColumnasDisponibles.titulo, CStr(btnDescendente.Tag), CStr(RowColumnasDisponibles.nombre & " " & btnDescendente.Tag), numConsecutivo, _DatagridControl.CCLDataGridView.Columns(RowColumnasDisponibles.nombre).Index)
                            dsDatagridControl.columnasdisponibles.RemovecolumnasdisponiblesRow(RowColumnasDisponibles)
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
    ''' Returns the selected sort column to the available list. Only nombre and titulo are carried
    ''' back, so its direction and order number are dropped.
    ''' </summary>
    Private Sub btnDevolverUnaColumna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolverUnaColumna.Click
        Try
            If bsColumnasOrdenadas.Current IsNot Nothing Then
                Row = DirectCast(bsColumnasOrdenadas.Current, System.Data.DataRowView).Row
                If Row IsNot Nothing Then
                    RowColumnasOrdenadas = DirectCast(Row, DatagridControlDataSet.columnasordenamientoRow)
                    If RowColumnasOrdenadas IsNot Nothing Then
                        Rows = dsDatagridControl.columnasdisponibles.Select("nombre = '" & RowColumnasOrdenadas.nombre & "'", "")
                        ' If the name is already in the available list, nothing happens and the
                        ' sort row stays.
                        If Rows.Length = 0 Then
                            dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(RowColumnasOrdenadas.nombre, RowColumnasOrdenadas.titulo)
                            dsDatagridControl.columnasordenamiento.RemovecolumnasordenamientoRow(RowColumnasOrdenadas)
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
    ''' Returns every sort column to the available list, skipping names already there.
    ''' </summary>
    Private Sub btnDevolverVariasColumnas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolverVariasColumnas.Click
        Try

            For Each Row As System.Data.DataRow In dsDatagridControl.columnasordenamiento
                RowColumnasOrdenadas = DirectCast(Row, DatagridControlDataSet.columnasordenamientoRow)

                If RowColumnasOrdenadas IsNot Nothing Then
                    Rows = dsDatagridControl.columnasdisponibles.Select("nombre = '" & RowColumnasOrdenadas.nombre & "'", "")
                    If Rows.Length = 0 Then
                        dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(RowColumnasOrdenadas.nombre, RowColumnasOrdenadas.titulo)
                    End If
                End If
            Next

            ' The table is cleared only after the loop, because removing rows while the For Each
            ' walks the table would change the collection being enumerated.
            dsDatagridControl.columnasordenamiento.Clear()
            InitTotales()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the order number of the selected sort row with the row one below it. For example, a
    ''' row at 2 finds the row at 1, which becomes 2, and the selected row becomes 1.
    ''' </summary>
    Private Sub btnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubir.Click
        Dim OrdenProximo As Integer = 0
        Dim OrdenActual As Integer = 0
        Try
            If bsColumnasOrdenadas.Current IsNot Nothing Then
                RowColumnasOrdenadas = DirectCast(DirectCast(bsColumnasOrdenadas.Current, System.Data.DataRowView).Row, DatagridControlDataSet.columnasordenamientoRow)
                OrdenActual = RowColumnasOrdenadas.consecutivo
                OrdenProximo = RowColumnasOrdenadas.consecutivo - 1
                Rows = dsDatagridControl.columnasordenamiento.Select("consecutivo = " & OrdenProximo & " ", "")
                ' Only an exact neighbour number matches, so the top row, or a row next to a gap
                ' left by a removal, stays where it is.
                If Rows.Length > 0 Then
                    Rows(0).Item("consecutivo") = OrdenActual
                    RowColumnasOrdenadas.consecutivo = OrdenProximo
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnSubir: a row at 1 swaps with the row at 2. The last row has no row at the next
    ''' number and is left unchanged.
    ''' </summary>
    Private Sub btnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajar.Click
        Dim OrdenProximo As Integer = 0
        Dim OrdenActual As Integer = 0
        Try
            If bsColumnasOrdenadas.Current IsNot Nothing Then
                RowColumnasOrdenadas = DirectCast(DirectCast(bsColumnasOrdenadas.Current, System.Data.DataRowView).Row, DatagridControlDataSet.columnasordenamientoRow)
                OrdenActual = RowColumnasOrdenadas.consecutivo
                OrdenProximo = RowColumnasOrdenadas.consecutivo + 1
                Rows = dsDatagridControl.columnasordenamiento.Select("consecutivo = " & OrdenProximo & " ", "")
                If Rows.Length > 0 Then
                    Rows(0).Item("consecutivo") = OrdenActual
                    RowColumnasOrdenadas.consecutivo = OrdenProximo
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
