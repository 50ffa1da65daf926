Imports System.Globalization
Imports TorreVo.Controls

''' <summary>
''' The dialog a column header opens: sort the column ascending or descending (the grid's
''' OrdenarColumna answers through DalvodexOrdenarColumnaClick), or keep only the rows whose value
''' in this column is one of those checked. Each column's filter is kept in DatosFiltro, its checked
''' values in filtro, and the grid's binding source filters on all of them together.
''' </summary>
Public Class BRIVIVIADatagridControlFiltrosEnColumnasDialog
    Inherits Form

    ''' <summary>
    ''' Subscribers receive the column name, the direction and this dialog, so the handler can sort
    ''' the grid and then close or reuse the dialog.
    ''' </summary>
    Public Event DalvodexOrdenarColumnaClick(ByVal sender As Object, ByVal e As EventArgs, ByVal NombreColumna As String, ByVal TipoOrdenamiento As CCLUtilidades.TipoOrdenamiento, ByVal FormFiltro As BRIVIVIADatagridControlFiltrosEnColumnasDialog)

    ''' <summary>
    ''' Item 0 of chkValores; when the user checks or unchecks it, every other item follows.
    ''' </summary>
    Private Const strSeleccionarTodo As String = "(Seleccionar todo)"
    ''' <summary>
    ''' Shown in place of a value whose text is empty, while _Valores keeps the original value.
    ''' </summary>
    Private Const strVacio As String = "(Vacías)"

    Private ReadOnly _NombreColumna As String
    Private ReadOnly dsDatagridControl As DatagridControlDataSet
    Private ReadOnly bsDatagridControl As BindingSource
    Private ReadOnly dtgControl As CCLDataGridView
    Private ReadOnly _DatagridControl As CCLDatagridControl
    ''' <summary>
    ''' One entry per list item after item 0, in the same order, so list item i maps to _Valores(i -
    ''' 1); btnAceptar_Click depends on this.
    ''' </summary>
    Private ReadOnly _Valores As New List(Of Object)

    Friend WithEvents btnAscendente As New Button With {.Text = "Ordenar de A a Z", .Dock = DockStyle.Top, .Image = My.Resources.Ascendente, .TextImageRelation = TextImageRelation.ImageBeforeText}
    Friend WithEvents btnDescendente As New Button With {.Text = "Ordenar de Z a A", .Dock = DockStyle.Top, .Image = My.Resources.Descendente, .TextImageRelation = TextImageRelation.ImageBeforeText}
    Friend WithEvents chkValores As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
    Friend WithEvents btnAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal Columna As BRIVIVIADataGridViewColumn, ByVal NombreColumna As String, ByVal Datos As DatagridControlDataSet, ByVal bs As BindingSource, ByVal dtg As CCLDataGridView, ByVal DatagridControl As CCLDatagridControl, ByVal ListView As ListView)
        _NombreColumna = NombreColumna
        dsDatagridControl = Datos
        bsDatagridControl = bs
        dtgControl = dtg
        _DatagridControl = DatagridControl

        Me.Text = If(Columna IsNot Nothing, Columna.HeaderText, NombreColumna)
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Size = New Size(260, 340)
        Me.AcceptButton = btnAceptar
        Me.CancelButton = btnCancelar

        Dim pnlBotones As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 34}
        pnlBotones.Controls.Add(btnCancelar)
        pnlBotones.Controls.Add(btnAceptar)
        ' Docking is laid out from the last added control back, so the two sort buttons take the
        ' top, the button panel the bottom, and chkValores, added first, fills what is left.
        Me.Controls.Add(chkValores)
        Me.Controls.Add(pnlBotones)
        Me.Controls.Add(btnDescendente)
        Me.Controls.Add(btnAscendente)

        CargarValores()
    End Sub

    ''' <summary>The distinct values of the column in all the loaded rows, checked when the rows shown keep them.</summary>
    Private Sub CargarValores()
        Dim Tabla As DataTable = dsDatagridControl.Datos
        Dim Vistos As New HashSet(Of String)
        Dim Visibles As New HashSet(Of String)
        ' Only rows that pass the current binding-source filter count as visible, so values
        ' already hidden by any column's filter open unchecked.
        For Each Vista As DataRowView In bsDatagridControl.List
            Visibles.Add(Convert.ToString(Vista.Row(_NombreColumna)))
        Next
        ' The empty filter selects every current row, sorted ascending on this column, so list
        ' items appear in value order.
        Dim Filas As DataRow() = Tabla.Select("", "[" & _NombreColumna & "] ASC")
        chkValores.Items.Add(strSeleccionarTodo, True)
        For Each Fila As DataRow In Filas
            If Fila.RowState = DataRowState.Deleted Then Continue For
            Dim Valor As Object = Fila(_NombreColumna)
            Dim Texto As String = Convert.ToString(Valor)
            ' Duplicates are detected by their text: with values 5, 5 and 7 the list gets "5" and
            ' "7", and values with equal text collapse into the first one seen.
            If Vistos.Add(Texto) Then
                _Valores.Add(Valor)
                chkValores.Items.Add(If(Texto = "", strVacio, Texto), Visibles.Contains(Texto))
                ' Item 0 stays checked only when every distinct value is also visible.
                If Not Visibles.Contains(Texto) Then chkValores.SetItemChecked(0, False)
            End If
        Next
    End Sub

    Private Sub chkValores_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles chkValores.ItemCheck
        ' The Focused test limits this to a user click on item 0; the SetItemChecked(0, False)
        ' calls made while loading happen before the list has focus, so they do not uncheck every
        ' value.
        If e.Index = 0 AndAlso chkValores.Focused Then
            For i As Integer = 1 To chkValores.Items.Count - 1
                chkValores.SetItemChecked(i, e.NewValue = CheckState.Checked)
            Next
        End If
    End Sub

    Private Sub btnAscendente_Click(sender As Object, e As EventArgs) Handles btnAscendente.Click
        RaiseEvent DalvodexOrdenarColumnaClick(sender, e, _NombreColumna, CCLUtilidades.TipoOrdenamiento.Ascendente, Me)
    End Sub

    Private Sub btnDescendente_Click(sender As Object, e As EventArgs) Handles btnDescendente.Click
        RaiseEvent DalvodexOrdenarColumnaClick(sender, e, _NombreColumna, CCLUtilidades.TipoOrdenamiento.Descendente, Me)
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim Marcados As New List(Of Object)
        For i As Integer = 1 To chkValores.Items.Count - 1
            If chkValores.GetItemChecked(i) Then Marcados.Add(_Valores(i - 1))
        Next
        AplicarFiltro(Marcados)
    End Sub

    ''' <summary>Keeps the rows whose value is one of Valores; all the values mean no filter on the column.</summary>
    Public Sub AplicarFiltro(ByVal Valores As List(Of Object))
        Dim Expresion As String = String.Empty
        ' Checking every value leaves Expresion empty, which removes this column's filter. With
        ' three values and two checked, Expresion becomes "([col] = 'a' OR [col] = 'b')"; with
        ' none checked, "1 = 0" matches no row.
        If Valores.Count < _Valores.Count Then
            Dim Partes As New List(Of String)
            For Each Valor As Object In Valores
                Partes.Add(ExpresionValor(Valor))
            Next
            Expresion = If(Partes.Count = 0, "1 = 0", "(" & String.Join(" OR ", Partes) & ")")
        End If

        ' DatosFiltro keeps at most one row per column: it is added the first time and updated
        ' afterwards, even with an empty expression.
        Dim drs() As DataRow = dsDatagridControl.DatosFiltro.Select("columna = '" & _NombreColumna.Replace("'", "''") & "'")
        If drs.Length = 0 Then
            dsDatagridControl.DatosFiltro.AddDatosFiltroRow(_NombreColumna, Expresion)
        Else
            CType(drs(0), DatagridControlDataSet.DatosFiltroRow).filtro = Expresion
        End If
        ' This column's checked values in filtro are replaced, and none are stored when the column
        ' has no filter.
        For Each Fila As DataRow In dsDatagridControl.filtro.Select("columna = '" & _NombreColumna.Replace("'", "''") & "'")
            dsDatagridControl.filtro.RemovefiltroRow(CType(Fila, DatagridControlDataSet.filtroRow))
        Next
        If Expresion <> String.Empty Then
            For Each Valor As Object In Valores
                dsDatagridControl.filtro.AddfiltroRow(_NombreColumna, Convert.ToString(Valor))
            Next
        End If

        ' Every column's non-empty expression is ANDed, so a row must pass each column's filter to
        ' stay visible.
        Dim Filtros As New List(Of String)
        For Each FiltroRow As DatagridControlDataSet.DatosFiltroRow In dsDatagridControl.DatosFiltro
            If Not String.IsNullOrEmpty(FiltroRow.filtro) Then Filtros.Add(FiltroRow.filtro)
        Next
        Dim Filtro As String = String.Join(" AND ", Filtros)
        If Filtro = String.Empty Then
            bsDatagridControl.RemoveFilter()
        Else
            bsDatagridControl.Filter = Filtro
        End If
        _DatagridControl.Filtro = Filtro
        _DatagridControl.lblFiltro.Text = If(Filtro = String.Empty, String.Empty, "Filtro: " & Filtro)
        If dtgControl.Columns.Contains(_NombreColumna) Then
            ' Marks the column header as filtered or not, depending on whether this column still
            ' has an expression.
            dtgControl.Columns(_NombreColumna).Tag = If(Expresion = String.Empty, BRIVIVIATipoEventoEnColumna.Null, BRIVIVIATipoEventoEnColumna.Filtro)
        End If
        _DatagridControl.ActualizarTotales()
    End Sub

    ''' <summary>
    ''' Builds one DataColumn-expression comparison for a value. Null or DBNull gives IS NULL, and
    ''' text doubles quotes, so O'Brien becomes [col] = 'O''Brien'.
    ''' </summary>
    Private Function ExpresionValor(ByVal Valor As Object) As String
        Dim Columna As String = "[" & _NombreColumna & "]"
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return Columna & " IS NULL"
        Select Case Type.GetTypeCode(Valor.GetType)
            Case TypeCode.String, TypeCode.Char
                Return Columna & " = '" & Valor.ToString.Replace("'", "''") & "'"
            Case TypeCode.DateTime
                ' Expression date literals are read in US month/day order, so the invariant
                ' culture keeps the literal independent of the user's locale.
                Return Columna & " = #" & CDate(Valor).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            Case TypeCode.Boolean
                Return Columna & " = " & If(CBool(Valor), "true", "false")
            Case TypeCode.Object
                ' Types without their own TypeCode, such as Guid, are compared through their
                ' string form.
                Return "CONVERT(" & Columna & ", 'System.String') = '" & Valor.ToString.Replace("'", "''") & "'"
            Case Else
                ' Numbers use the invariant culture so 1234.5 stays "1234.5" rather than "1234,5"
                ' under a comma-decimal culture.
                Return Columna & " = " & Convert.ToString(Valor, CultureInfo.InvariantCulture)
        End Select
    End Function
End Class
