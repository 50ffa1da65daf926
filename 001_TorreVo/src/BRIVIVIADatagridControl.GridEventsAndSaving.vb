' Handles the grid's events and the actions behind the control's menu buttons, and turns them into
' the control's own events, exports, sort and filter dialogs, column changes, validation and
' saving. Rows reach these handlers through bsDatagridControl, which is bound over
' dsDatagridControl.Datos, while column metadata lives in the Columnas, columnasdisponibles,
' columnasdisponiblesagrupamiento, columnasordenamiento and columnastotales tables of the same
' dataset. The flags Cargando, dtgControl.Cargando, AgregandoFilaNueva, boolCellValidating and
' _boolConfimandoCambios make handlers skip their work while other steps run. The row arrays drs
' and drsColumnasDisponibles are shared fields, so every Select call overwrites what an earlier
' method in the chain selected.
Imports SigwareControlsC.Controls
Imports System.Drawing

Imports SigwareControlsC

Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.DataSet
Imports System.Runtime.InteropServices

Imports System.Xml.XPath

Imports System.Windows.Forms.MessageBox

Partial Public Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raises CCLClickBotonesMenuItems only for menu items tagged as main or detail custom menus.
    ''' The row it passes depends on the view: in grouped mode it comes from the ListView selection
    ''' and no grid cell is passed; otherwise it comes from the binding source, together with the
    ''' grid's current cell.
    ''' </summary>
    Private Sub _ClickBotonesMenuItem(sender As Object, e As EventArgs)
        Try
            ' Or does not short-circuit, so both tag comparisons always run. Any other tag falls
            ' through and raises nothing.
            If CType(sender, ToolStripMenuItem).Tag = TipoBoton.MenuPersonalizadoPrincipal Or CType(sender, ToolStripMenuItem).Tag = TipoBoton.MenuPersonalizadoDetalle Then
                If DatosAgrupados() = True Then
                    ' In grouped mode the grid is not what the user sees, so the row is Nothing
                    ' when no list item is selected.
                    If ListView1.SelectedItems.Count <= 0 Then
                        RaiseEvent CCLClickBotonesMenuItems(sender, CType(sender, ToolStripMenuItem).Name, Nothing, Nothing, CCLDatosSeleccionados)
                    Else
                        RaiseEvent CCLClickBotonesMenuItems(sender, CType(sender, ToolStripMenuItem).Name, BRIVIVIACurrentRow, Nothing, CCLDatosSeleccionados)
                    End If
                Else
                    ' Current is Nothing when the binding source has no rows. The current cell is
                    ' still passed in that case.
                    If bsDatagridControl.Current Is Nothing Then
                        RaiseEvent CCLClickBotonesMenuItems(sender, CType(sender, ToolStripMenuItem).Name, Nothing, dtgControl.CurrentCell, CCLDatosSeleccionados)
                    Else
                        RaiseEvent CCLClickBotonesMenuItems(sender, CType(sender, ToolStripMenuItem).Name, CType(bsDatagridControl.Current, DataRowView).Row, dtgControl.CurrentCell, CCLDatosSeleccionados)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the caller of the menu click never
            ' sees them.
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnDeshacer_Click(sender As System.Object, e As System.EventArgs) Handles btnDeshacer.Click
        Try
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub dtgControl_CellBeginEdit(sender As Object, e As _
       System.Windows.Forms.DataGridViewCellCancelEventArgs)

    End Sub

    ''' <summary>
    ''' The repaint is skipped while the grid is loading. CurrentCellChanged is raised in every
    ''' case.
    ''' </summary>
    Private Sub dtgControl_CurrentCellChanged(sender As Object, e As System.EventArgs) Handles dtgControl.CurrentCellChanged
        If dtgControl.Cargando = False Then
            dtgControl.Refresh()

        End If
        RaiseEvent CurrentCellChanged(sender, e)
    End Sub

    Private Sub dtgControl_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dtgControl.DataError
        ' Errors on the row header (ColumnIndex -1) and errors in a combo
        ' box column are left without a message.
        If Not e.ColumnIndex = -1 Then
            ' And evaluates both sides, so the column lookup runs even when there is no exception.
            ' That lookup is valid here because the row header case was excluded above.
            If Not e.Exception Is Nothing And dtgControl.Columns(e.ColumnIndex).CellType IsNot GetType(DataGridViewComboBoxCell) Then
                ' The caption takes the header text through the grid's own column indexer.
                MessageBox.Show(e.Exception.Message, "Error en el campo " & dtgControl(e.ColumnIndex).HeaderText, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The edit is given up, as Escape does, and the grid keeps the focus: under Mono the window, activated
                ' again when the box closes, ends the edit anew, and the same value would fail and show the box for ever.
                dtgControl.CancelEdit()
                dtgControl.Focus()
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click opens the same cell-style editing that SaveChanges uses for the business-rule
    ''' mode. On failure, the message shows the sender's type name and not the exception text.
    ''' </summary>
    Private Sub dtgControl_DoubleClick(sender As Object, e As System.EventArgs) Handles dtgControl.DoubleClick
        Try
            EditarCeldaEstilo()
        Catch ex As Exception
            CCLUtilidades.ShowError(sender.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the grid's save request as CCLGuardarFilaNueva only outside loading, outside
    ''' new-row insertion and outside ConfirmarCambios. Saves triggered by AcceptChanges are
    ''' therefore never raised again.
    ''' </summary>
    Private Sub dtgControl_GuardarFila(Row As DataRow, Celda As DataGridViewCell, TipoAcceso As TipoDeAccesoADatos) Handles dtgControl.BRIVIVIAGuardarFila
        If Cargando = False And Not AgregandoFilaNueva And Not ConfimandoCambios Then
            RaiseEvent CCLGuardarFilaNueva(Row, Celda, TipoAcceso)
        End If
    End Sub

#Region "Botones"

    ''' <summary>
    ''' Exports every row of Datos when no filter is set. With a filter, it exports only the rows
    ''' the binding source exposes, in the order the binding source shows them.
    ''' </summary>
    Private Sub btnExportarExcel_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        Try
            If String.IsNullOrEmpty(bsDatagridControl.Filter) Then
                Dim dtExcel As New DatagridControlDataSet.DatosDataTable
                ' Merge with MissingSchemaAction.Add brings the columns of Datos into the typed
                ' copy along with the rows. The True flag keeps the current values of rows that
                ' have pending changes.
                dtExcel.Merge(dsDatagridControl.Datos, True, MissingSchemaAction.Add)
                SetDatosExportar(dtExcel)
                CCLUtilidades.ExportarExcel(dtExcel, _VisualizarArchivoExcel, ListView1, DatosAgrupados())
            Else
                Dim dtExcel As New DatagridControlDataSet.DatosDataTable
                dtExcel.Merge(dsDatagridControl.Datos, True, MissingSchemaAction.Add)
                ' Clearing keeps the schema from the merge but drops the rows. The import loop
                ' then adds back only the rows that pass the filter.
                dtExcel.Clear()

                For i = 0 To bsDatagridControl.Count - 1
                    ' ImportRow copies each row together with its RowState and its values.
                    dtExcel.ImportRow(CType(bsDatagridControl.Item(i), System.Data.DataRowView).Row)
                Next

                SetDatosExportar(dtExcel)
                CCLUtilidades.ExportarExcel(dtExcel, _VisualizarArchivoExcel, ListView1, DatosAgrupados())
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a table for export. Each column takes the header text of the grid column with the
    ''' same name as its caption, and columns hidden in the grid are removed. Every table column
    ''' must have a grid column with that name; otherwise the lookup fails and the exception is
    ''' rethrown.
    ''' </summary>
    Private Sub SetDatosExportar(ByRef dt As DataTable)
        Dim i As Integer
        Try
            ' The loop runs from the last index to the first; c only counts passes. Going
            ' backwards keeps removals from shifting columns not yet visited. For example, with
            ' three columns, i takes the values 2, 1 and 0; removing the column at 1 still leaves
            ' the column at 0 in place.
            i = dt.Columns.Count - 1
            For c As Integer = 0 To i
                dt.Columns(dt.Columns(i).ColumnName).Caption = dtgControl.Columns(dt.Columns(i).ColumnName).HeaderText
                If dtgControl.Columns(dt.Columns(i).ColumnName).Visible = False Then
                    dt.Columns.Remove(dt.Columns(i).ColumnName)
                End If
                i = i - 1
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub OrdenamientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MitOrdenamiento.Click
        Try
            ' Opens the sort configuration. Errors are shown, not rethrown.
            Ordenamiento()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub MitSeleccionarColumnas_Click(sender As System.Object, e As System.EventArgs) Handles MitSeleccionarColumnas.Click
        Try
            ' Opens the custom column chooser. Errors are shown, not rethrown.
            SeleccionarColumnasPersonalizadas()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

#End Region

#Region "Guardar Registro"

    ''' <summary>
    ''' The flag is held only while AcceptChanges runs. dtgControl_GuardarFila checks
    ''' ConfimandoCambios so that it does not raise CCLGuardarFilaNueva in that window. Finally
    ''' clears the flag even when AcceptChanges throws.
    ''' </summary>
    Public Sub ConfirmarCambios()
        Try
            _boolConfimandoCambios = True
            dsDatagridControl.Datos.AcceptChanges()
        Catch ex As Exception
            Throw ex
        Finally
            _boolConfimandoCambios = False
        End Try
    End Sub

    Public Sub CancelarConfirmacionCambiosFilaNueva()
        Try
            ' Sets the grid's flag first, then marks the current row as Added again. SetAdded only
            ' works on an Unchanged row, so this belongs after ConfirmarCambios. On a row in any
            ' other state it throws, and the exception is rethrown.
            dtgControl.CancelarCambiosConfrimadosFilaNueva = True

            If Not _bsDatagridControl.Current Is Nothing Then
                CType(_bsDatagridControl.Current, System.Data.DataRowView).Row.SetAdded()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Only the query-connection mode does any work here. The automatic and no-connection modes do
    ''' nothing, apart from the Finally block resetting the cursor and setting dtgControl.Cargando
    ''' to False, even if it was True before the call.
    ''' </summary>
    Public Sub SaveChanges()
        Try
            Select Case _ModoDeAccesoADatos
                Case TipoDeAccesoADatos.CONEXIONCONSULTAR
                    Me.Cursor = Cursors.WaitCursor
                    ' Loading is set before EndEdit commits the pending edit, so the grid handlers
                    ' that check Cargando skip their work while the commit runs. Afterwards, the
                    ' current modification type decides between cell-style and record-style
                    ' editing.
                    dtgControl.Cargando = True
                    bsDatagridControl.EndEdit()
                    Select Case _TipoModificacionActual
                        Case TipoDeModificacionActual.ReglaDeNegocio
                            EditarCeldaEstilo()
                        Case TipoDeModificacionActual.Registro
                            EditarRegistroEstilo()
                    End Select

                Case TipoDeAccesoADatos.CONEXIONAUTOMATICO

                Case TipoDeAccesoADatos.NOCONEXION

            End Select
        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Maps a checkbox value to the text configured for that column in Columnas: true, or false
    ''' when the value is False or DBNull. The column needs a row in Columnas, or drs(0) fails. IIf
    ''' evaluates both branches, so both homologated fields are read every time.
    ''' </summary>
    Public Function GetValueCheckBox(NombreColumna As String, Row As DataRow) As String
        Try
            Dim resultado As Boolean = False
            If Not Row.Item(NombreColumna) Is DBNull.Value Then
                If CType(Row.Item(NombreColumna), Boolean) = True Then
                    resultado = True
                End If
            Else
            End If
            ' The column name is placed inside a quoted filter expression. The same pattern is
            ' used for every Select call in this class.
            drs = dsDatagridControl.Columnas.Select("nombre = '" + NombreColumna + "'")
            Return IIf(resultado, drs(0)("CheckBoxValorHomologadoVerdadero").ToString.Trim, drs(0)("CheckBoxValorHomologadoFalso").ToString.Trim)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Menu BY Columna Filtrar Ordenar"

    Private Sub dtgControl_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgControl.ColumnHeaderMouseClick
        Try

            Dim ColumnaOrdenamiento As String = dtgControl.Columns(e.ColumnIndex).Name.ToString.Trim
            ' Opens the per-column filter dialog for the clicked header. OrdenarColumna is hooked
            ' to the dialog so that a sort chosen inside it re-sorts the data directly.
            Dim FormFiltro As New BRIVIVIADatagridControlFiltrosEnColumnasDialog(dtgControl(e.ColumnIndex), ColumnaOrdenamiento, dsDatagridControl, bsDatagridControl, dtgControl, Me, ListView1)
            AddHandler FormFiltro.DalvodexOrdenarColumnaClick, AddressOf OrdenarColumna
            If FormFiltro.ShowDialog = DialogResult.OK Then
                ' The running totals are emptied only when the dialog returns OK. k removes from
                ' the last row down while i only counts passes; with three rows, rows 2, 1 and 0
                ' are removed in turn. The list view and totals are then rebuilt from scratch.
                Dim k As Integer = dsDatagridControl.columnastotales.Count - 1
                For i As Integer = 0 To k
                    dsDatagridControl.columnastotales.RemovecolumnastotalesRow(dsDatagridControl.columnastotales.Item(k))
                    k = k - 1
                Next
                dsDatagridControl.columnastotales.AcceptChanges()
                InitializeListView(False)
                InitTotales(False)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces any existing sort with a single-column sort on NombreColumna and then queries the
    ''' data again. Every column that was sorted on before is first returned to columnasdisponibles,
    ''' unless it is already there, so no column is lost from the available list.
    ''' </summary>
    Private Sub OrdenarColumna(sender As Object, e As EventArgs, NombreColumna As String, TipoOrdenamiento As CCLUtilidades.TipoOrdenamiento, FormFiltro As BRIVIVIADatagridControlFiltrosEnColumnasDialog)
        Try
            Dim TipoOrden As String = ""
            Dim DisplayMember As String = ""
            Dim Row As DataRow
            Dim rowColumnasOrdenamiento As DatagridControlDataSet.columnasordenamientoRow = Nothing

            For Each Row In dsDatagridControl.columnasordenamiento
                rowColumnasOrdenamiento = Row
                If rowColumnasOrdenamiento Is Nothing = False Then
                    drs = dsDatagridControl.columnasdisponibles.Select("nombre = '" + rowColumnasOrdenamiento.nombre + "'", "")
                    If drs.Length = 0 Then
                        dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(rowColumnasOrdenamiento.nombre, rowColumnasOrdenamiento.titulo)
                    End If
                End If
            Next

            dsDatagridControl.columnasordenamiento.Clear()

            If TipoOrdenamiento = CCLUtilidades.TipoOrdenamiento.Ascendente Then TipoOrden = " Asc"
            If TipoOrdenamiento = CCLUtilidades.TipoOrdenamiento.Descendente Then TipoOrden = " Desc"
            ' For example, column Fecha sorted Descendente gives "Fecha Desc". Any other value of
            ' TipoOrdenamiento leaves the column name alone, with no direction.
            CCLOrdenamientoColumna = NombreColumna & TipoOrden

            drs = dsDatagridControl.Columnas.Select("nombre = '" + NombreColumna + "'")
            ' When NombreColumna has no row in Columnas, no sort row is added, but
            ' CCLOrdenamientoColumna is still set and the data is queried again.
            If drs.Length > 0 Then
                DisplayMember = drs(0)("titulo").ToString.Trim
                ' The new sort row stores the display-member value from Columnas, the title, the
                ' bare direction, the full expression, 0 and the grid column's index. The column
                ' is then taken out of columnasdisponibles, so it cannot be chosen twice.
                dsDatagridControl.columnasordenamiento.AddcolumnasordenamientoRow(drs(0)(strCmbDisplayMember).ToString.Trim, DisplayMember, TipoOrden.Trim, CCLOrdenamientoColumna, 0, Me.CCLDataGridView.Columns(NombreColumna).Index)
                drs = dsDatagridControl.columnasdisponibles.Select("nombre = '" + NombreColumna + "'", "")
                If drs.Length > 0 Then dsDatagridControl.columnasdisponibles.RemovecolumnasdisponiblesRow(CType(drs(0), DatagridControlDataSet.columnasdisponiblesRow))
            End If
            ' The dialog is closed before the new query runs.
            FormFiltro.Close()
            _ConsultarDatos(Me)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnFiltro_Click(sender As Object, e As EventArgs) Handles VerFiltroToolStripMenuItem.Click
        Try
            ' Shows the current Filtro in a read-only view dialog.
            Dim FormFiltro As New BRIVIVIADatagridControlVisualizarFiltroDialog(Filtro, Me)
            FormFiltro.ShowDialog()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


#End Region

#Region " Modificar Propiedades de las Columnas Ocultar Mostrar "

    ''' <summary>
    ''' Maps the control's sort enum to " Asc" or " Desc". The leading space lets the result follow
    ''' a column name directly. Any other value gives an empty string.
    ''' </summary>
    Private Function TipoDeOrdenamiento(TipoOrden As Controls.TipoOrden) As String
        Dim ordenamiento As String = String.Empty
        Try
            Select Case TipoOrden
                Case Global.TorreVo.Controls.TipoOrden.ORDEN_ASCENDENTE
                    ordenamiento = " Asc"
                Case Global.TorreVo.Controls.TipoOrden.ORDEN_DESCENDENTE
                    ordenamiento = " Desc"
            End Select
        Catch ex As Exception
            Throw ex
        End Try
        Return ordenamiento

    End Function

    ''' <summary>
    ''' Changes a column's title and visibility, but only for columns listed in Columnas. A Nothing
    ''' title leaves the title as it is. Visibility work runs only when the stored value differs
    ''' from the requested one.
    ''' </summary>
    Public Sub ModificarColumna(Columna As String, Visible As Boolean, Optional Titulo As String = Nothing)
        Try
            drs = dsDatagridControl.Columnas.Select("nombre = '" + Columna + "'", "")
            If drs.Length > 0 Then
                ' This call runs the same Select again and overwrites the shared drs field. drs(0)
                ' therefore still points to the same Columnas row afterwards.
                ModificarColumna(Columna, Titulo)
                If drs(0)("visible") <> Visible Then

                    ' Hiding removes the column from the column menu and from the sort and
                    ' grouping lists. Showing the column again does not add it back to those
                    ' places.
                    If Visible = False Then
                        If btnColumnas.DropDownItems.ContainsKey(Columna) = True Then btnColumnas.DropDownItems.RemoveByKey(Columna)
                        drsColumnasDisponibles = dsDatagridControl.columnasdisponibles.Select("nombre = '" + Columna + "'")
                        If drsColumnasDisponibles.Length > 0 Then dsDatagridControl.columnasdisponibles.RemovecolumnasdisponiblesRow(CType(drsColumnasDisponibles(0), DatagridControlDataSet.columnasdisponiblesRow))

                        drsColumnasDisponiblesagrupamiento = dsDatagridControl.columnasdisponiblesagrupamiento.Select("nombre = '" + Columna + "'")
                        If drsColumnasDisponiblesagrupamiento.Length > 0 Then dsDatagridControl.columnasdisponiblesagrupamiento.RemovecolumnasdisponiblesagrupamientoRow(CType(drsColumnasDisponiblesagrupamiento(0), DatagridControlDataSet.columnasdisponiblesagrupamientoRow))
                    End If

                    drs(0)("visible") = Visible
                    If Visible Then
                        drs(0)("VisibleVerColumnasChecked") = TorreVo.Controls.CCLBoolean.Verdadero
                    Else
                        drs(0)("VisibleVerColumnasChecked") = TorreVo.Controls.CCLBoolean.Falso
                    End If
                    dtgControl.Columns(Columna).Visible = Visible

                    ' The column's runtime type is compared with types looked up by name. A column
                    ' that matches none of the cases keeps its own ColumnaVisible value, while the
                    ' grid's Visible still changes.
                    Select Case dtgControl.Columns(Columna).GetType
                        Case Type.GetType("TorreVo.DataGridViewComboBoxColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewComboBoxColumn).ColumnaVisible = Visible
                        Case Type.GetType("TorreVo.DataGridViewTextBoxColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewTextBoxColumn).ColumnaVisible = Visible
                        Case Type.GetType("TorreVo.DataGridViewCheckBoxColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewCheckBoxColumn).ColumnaVisible = Visible
                        Case Type.GetType("TorreVo.DataGridViewImageColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewImageColumn).ColumnaVisible = Visible
                        Case Type.GetType("TorreVo.DataGridViewLinkColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewLinkColumn).ColumnaVisible = Visible
                        Case Type.GetType("TorreVo.DataGridViewButtonColumnBRIVIVIA")
                            CType(dtgControl.Columns(Columna), BRIVIVIADataGridViewButtonColumn).ColumnaVisible = Visible
                    End Select
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Scrolls the grid back to its leftmost position. It does nothing when the grid is already
    ''' there.
    ''' </summary>
    Private Sub AjustarPosicionColumnas()
        Try
            Dim OffCet As Integer = dtgControl.HorizontalScrollingOffset
            If OffCet > 0 Then
                dtgControl.HorizontalScrollingOffset = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Applies the title, then the data type, then the visibility, in that order. The last call
    ''' resolves to the Boolean overload with no title, so the title is not touched again.
    ''' </summary>
    Public Sub ModificarColumna(Columna As String, Visible As Boolean, Titulo As String, TipoDato As Type)
        Try
            drs = dsDatagridControl.Columnas.Select("nombre = '" + Columna + "'", "")
            If drs.Length > 0 Then
                ModificarColumna(Columna, Titulo)
                ModificarColumna(Columna, TipoDato)
                ModificarColumna(Columna, Visible)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The type changes only when the grid column's ValueType differs. A DataColumn accepts a new
    ''' DataType only while its table holds no data. If it refuses, the exception is rethrown after
    ''' the grid column has already taken the new type.
    ''' </summary>
    Public Sub ModificarColumna(Columna As String, TipoDato As Type)
        Try
            If dtgControl.Columns(Columna).ValueType IsNot TipoDato Then
                dtgControl.Columns(Columna).ValueType = TipoDato
                dsDatagridControl.Datos.Columns(Columna).DataType = TipoDato
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A new title is pushed to the Columnas row, the grid header, the column menu item's text and
    ''' tooltip, and the available sort and grouping lists. This happens only when the title is not
    ''' Nothing and differs from the stored one.
    ''' </summary>
    Public Sub ModificarColumna(Columna As String, Titulo As String)
        Try
            drs = dsDatagridControl.Columnas.Select("nombre = '" + Columna + "'", "")
            If drs.Length > 0 Then
                If Not Titulo Is Nothing Then
                    If drs(0)("titulo") <> Titulo Then
                        drs(0)("titulo") = Titulo
                        dtgControl.Columns(Columna).HeaderText = Titulo

                        If btnColumnas.DropDownItems.ContainsKey(Columna) = True Then
                            btnColumnas.DropDownItems.Item(Columna).Text = Titulo
                            btnColumnas.DropDownItems.Item(Columna).ToolTipText = Titulo
                        End If

                        drsColumnasDisponibles = dsDatagridControl.columnasdisponibles.Select("nombre = '" + Columna + "'")
                        If drsColumnasDisponibles.Length > 0 Then drsColumnasDisponibles(0)("titulo") = Titulo

                        drsColumnasDisponiblesagrupamiento = dsDatagridControl.columnasdisponiblesagrupamiento.Select("nombre = '" + Columna + "'")
                        If drsColumnasDisponiblesagrupamiento.Length > 0 Then drsColumnasDisponiblesagrupamiento(0)("titulo") = Titulo

                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Salvar Cambios"

    ''' <summary>
    ''' Commits the edit and lets _ValidarCelda check the current row. When there is no current row,
    ''' it shows MensajeError and cancels, so the user stays in the cell. It then refits the column
    ''' width and always raises CCLCellValidating, unless the reentry guard stops it first.
    ''' </summary>
    Private Sub dtgControl_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dtgControl.CellValidating
        Dim OldCellConError As Boolean
        ' The EndEdit below validates the cell again under Mono (Windows does not reenter): that
        ' second pass is left to the first.
        If boolCellValidating Then Exit Sub
        Try
            OldCellConError = CeldaConError
            boolCellValidating = True
            dtgControl.EndEdit()
            If Not CeldaConError Then

                If dtgControl.BRIVIVIACeldaConErrorEnAdicionar Then

                End If
                ' The guard is released before _ValidarCelda runs. The Finally block clears it
                ' again on every path.
                boolCellValidating = False
                If Not bsDatagridControl.Current Is Nothing Then
                    dtgControl(e.ColumnIndex, e.RowIndex).ErrorText = ""
                    Dim drActual As DataRow
                    drActual = BRIVIVIACurrentRow()
                    If dtgControl(e.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.CheckBox Then
                        ' A checkbox left as DBNull is set to False in both the cell and the
                        ' current DataRow. The stored row then never keeps a null for that column.
                        If dtgControl(e.ColumnIndex, e.RowIndex).Value Is DBNull.Value Then
                            dtgControl(e.ColumnIndex, e.RowIndex).Value = False
                            drActual.Item(dtgControl(e.ColumnIndex).Name) = False
                        End If
                    End If
                    _ValidarCelda(bsDatagridControl.Current, sender, e)
                Else
                    If Not dtgControl.Cargando Then
                        If dtgControl.Rows.Count > 0 Then
                            dtgControl(e.ColumnIndex, e.RowIndex).ErrorText = MensajeError
                            CCLUtilidades.ShowAlert(MensajeError)
                            ' Cancelling keeps focus in the cell. Nothing is shown while the grid
                            ' is loading or has no rows.
                            e.Cancel = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally
            boolCellValidating = False
        End Try
        If dtgControl.Cargando Then
            AjustarAnchoColumnas(dtgControl.Columns(e.ColumnIndex).Name)
        Else
            Try
                ' Loading is set during the width adjustment so the grid handlers skip their work.
                ' Any error from the adjustment is swallowed.
                dtgControl.Cargando = True
                AjustarAnchoColumnas(dtgControl.Columns(e.ColumnIndex).Name)
            Catch ex As Exception
            Finally
                dtgControl.Cargando = False
            End Try
        End If
        RaiseEvent CCLCellValidating(sender, e)
    End Sub

    ''' <summary>
    ''' Checks only a current row in the Added state, and needs Current to be set. It walks the
    ''' visible columns that do not allow nulls, and the first empty value gets an error text and
    ''' makes the method return False. For example, if column 2 is blank, cell (2, rowIndex) gets
    ''' the message and columns 3 onward are not checked. DBNull becomes an empty string and counts
    ''' as empty.
    ''' </summary>
    Public Function GuardarFila(rowIndex As Integer) As Boolean
        Try
            If CType(_bsDatagridControl.Current, System.Data.DataRowView).Row.RowState = DataRowState.Added Then
                dtgControl.EndEdit()
                Dim i As Integer
                For i = 0 To dtgControl.ColumnasBRIVIVIA.Count - 1
                    If dtgControl(i).ColumnaVisible Then
                        If dtgControl(i).ColumnaPermiteNulos = False Then
                            If String.IsNullOrEmpty(dtgControl(i, rowIndex).Value.ToString) Then
                                dtgControl(i, rowIndex).ErrorText = "Es necesario ingresar la información requerida"
                                Return False
                            End If
                        End If
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Reacts only to user edits on data rows: not while loading, not while adding a new row, and
    ''' never for the header row at -1.
    ''' </summary>
    Private Sub dtgControl_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgControl.CellValueChanged
        Try

            If dtgControl.Cargando = False And dtgControl.AgregandoFilaNueva = False Then

                If e.RowIndex > -1 Then
                    If Not bsDatagridControl.Current Is Nothing Then
                        ' EndEdit pushes the edit into the DataRow, which is what turns its
                        ' RowState into Modified. Current is checked again afterwards before it is
                        ' used.
                        bsDatagridControl.EndEdit()
                        If Not bsDatagridControl.Current Is Nothing Then
                            ' Only Modified rows are reported. Edits to Added rows do not reach
                            ' _CeldaModificada.
                            If BRIVIVIACurrentRow().RowState = DataRowState.Modified Then
                                dtgControl.CeldaAnterior = dtgControl(e.ColumnIndex, e.RowIndex)
                                ' The error flag and message are reset before each report, so
                                ' _CeldaModificada starts from a clean state.
                                CeldaConError = False
                                MensajeError = String.Empty
                                If dtgControl(e.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.CheckBox Then
                                    If dtgControl(e.ColumnIndex, e.RowIndex).Value Is DBNull.Value Then
                                        dtgControl(e.ColumnIndex, e.RowIndex).Value = False
                                    End If
                                End If
                                _CeldaModificada(BRIVIVIACurrentRow, sender, e, BRIVIVIACurrentRow.RowState, dtgControl.Columns(e.ColumnIndex).Name, _ModoDeAccesoADatos, CeldaConError, MensajeError)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the user leaves a row that has pending changes, the current row view is handed to
    ''' _FilaModificada. This checks the control's own Cargando flag, not the grid's.
    ''' </summary>
    Private Sub dtgControl_RowValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgControl.RowValidated
        Try
            If Cargando = False Then
                If Not bsDatagridControl.Current Is Nothing Then
                    If CType(bsDatagridControl.Current, DataRowView).Row.RowState = DataRowState.Modified Then

                        _FilaModificada(bsDatagridControl.Current, sender, e)
                    End If
                End If
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

#End Region

End Class
