' Handles the grid control's toolbar, context menu and button actions, and turns most of them into
' events for the hosting code to answer: query, delete, add, edit, validate and custom-button
' clicks. The row and cell sent with an event depend on DatosAgrupados: when any column is set for
' grouping, the selection comes from ListView1, otherwise from bsDatagridControl and dtgControl.
' Adding and editing either raise events for external forms or style the grid so only the chosen
' row or cell can be written. Cell and row change and validation events are held back while
' _boolConfimandoCambios is set. Custom buttons and menu items are built at run time and tagged
' with a TipoBoton value that their shared click handlers check.
Imports System.ComponentModel

Partial Public Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

#Region "Metodos Publicos y Privados"

    ''' <summary>
    ''' Lets the user pick a sort order in a dialog fed with the column dataset, then asks the host
    ''' to query again so the new order takes effect; Cancel changes nothing.
    ''' </summary>
    Private Sub Ordenamiento()
        Try

            Using f As New BRIVIVIADatagridControlOrdenamientoDialog(dsDatagridControl, Me)
                If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' The sort expression and its readable form are kept apart: the first goes to
                    ' the query, the second only to the label.
                    _strOrdenamiento = f.Ordenamiento
                    _strOrdenamientoMostrar = f.OrdenamientoMostrar
                    lblOrdenamiento.Text = _strOrdenamientoMostrar
                    ' The requery is left to whoever handles CCLConsultarDatos; this control loads
                    ' no data itself here.
                    _ConsultarDatos(Me)
                End If
            End Using

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Private Sub _ConsultarDatos(dtgControl As CCLDatagridControl)
        RaiseEvent CCLConsultarDatos(dtgControl)
    End Sub

    Private Sub _EliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell)
        ' Deletion itself belongs to the event handler; this control only reports which row and
        ' cell were chosen.
        RaiseEvent CCLEliminarFila(Row, CurrentCell)
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Try
            ' The button does nothing unless grouping is enabled for the control.
            If _HabilitarAgrupacion Then
                LoadVerColumnasAgrupamiento()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Try
            ' Without a current cell nothing is deleted and totals are not recomputed.
            If dtgControl.CurrentCell IsNot Nothing Then
                ' In grouped mode the selection lives in ListView1, so no grid cell is passed
                ' along with the row.
                If DatosAgrupados() Then
                    _EliminarFila(BRIVIVIACurrentRow(), Nothing)
                Else
                    _EliminarFila(BRIVIVIACurrentRow(), dtgControl.CurrentCell)
                End If
                ' Runs after the handlers of CCLEliminarFila, so the totals reflect whatever they
                ' removed.
                ActualizarTotales()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnAgergar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Try

            ' Moves focus off the grid first, so the grid leaves any cell being edited before
            ' CancelarCambios is read.
            Button1.Focus()

            ' When the grid reports that changes are being cancelled, no add events are raised and
            ' no row is added.
            If Not dtgControl.CancelarCambios Then
                RaiseEvent CCLAgregarClick(sender, e)
                AgregarRegistro()
                ' Raised after AgregarRegistro, so FilaActual already refers to the row just added
                ' or saved.
                RaiseEvent CCLFilaAdicionada(FilaActual, e)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
            Exit Sub
        Finally
            ' Runs on success, on error and on the Exit Sub in Catch, so the adding flag set in
            ' AgregarRegistro never stays on.
            dtgControl.AgregandoFilaNueva = False
            ActualizarTotales()
        End Try
    End Sub

    Private Sub _AbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell)
        ' The form edits the row as its source holds it: a copy whose homologated check boxes hold
        ' their values again instead of the grid's True and False.
        If Row IsNot Nothing Then
            ' Clone copies only the table's schema; ImportRow then copies the values and row state
            ' into it, so the form works on a detached copy and the grid's table is not touched.
            Dim Fuente As DataTable = Row.Table.Clone()
            Fuente.ImportRow(Row)
            ' The filter string picks the Columnas rows whose checkboxvalorhomologado flag is
            ' true; each of those columns is overwritten in the copy.
            For Each Columna As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas.Select("checkboxvalorhomologado")
                Fuente.Rows(0)(Columna.nombre) = GetValueCheckBox(Columna.nombre, Row)
            Next
            Row = Fuente.Rows(0)
        End If
        ' A Nothing row skips the copy and reaches the handlers as Nothing.
        RaiseEvent CCLAbrirFormularioDeEdicion(Row, CurrentCell)
    End Sub

    Private Sub _AbrirFormularioDeAdicion()
        RaiseEvent CCLAbrirFormularioDeAdicion()
    End Sub

    Private Sub _CeldaModificada(ByVal Row As System.Data.DataRow, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal RowState As System.Data.DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String)
        ' While changes are being confirmed the event is suppressed; the ByRef error flag and
        ' message are left as they came in, since no handler can set them.
        If Not _boolConfimandoCambios Then
            RaiseEvent CCLCeldaModificada(Row, sender, e, RowState, NombreColumna, TipoAccesoDatos, CeldaConError, MensajeError)
        End If
    End Sub

    Private Sub _FilaModificada(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not _boolConfimandoCambios Then
            ' Handlers see the row with its pending changes before AcceptChanges marks it
            ' Unchanged.
            RaiseEvent CCLFilaModificada(Row, sender, e)
            ' Row must be a DataRowView, or the cast throws; after AcceptChanges the row no longer
            ' reads as Added or Modified.
            CType(Row, DataRowView).Row.AcceptChanges()
        End If
    End Sub

    Private Sub _ValidarCelda(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        If Not _boolConfimandoCambios Then
            ' Handlers can cancel the cell's validation through e; nothing is raised during
            ' confirmation.
            RaiseEvent CCLValidarCelda(Row, sender, e)
        End If
    End Sub

    Private Sub _ValidarFila(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        If Not _boolConfimandoCambios Then
            ' Handlers can cancel the row's validation through e; nothing is raised during
            ' confirmation.
            RaiseEvent BRIVIVIAValidarFila(Row, sender, e)
        End If
    End Sub

    Private Sub _BRIVIVIABackgroundWorkerDataTableRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Dim boolInitialize_ As Boolean

        ' The host's handlers run before the columns are resized.
        RaiseEvent CCLBackgroundWorkerRunWorkerCompleted(sender, e)

        Try
            ' The current initialization flag is saved so it can be restored once resizing is
            ' done.
            boolInitialize_ = boolInitialize
            Try
                boolInitialize = False

                'Redimensionar columnas del grid
                Dim dr As DatagridControlDataSet.ColumnasRow

                ' Each column listed in Columnas is resized by name, one at a time.
                For Each dr In dsDatagridControl.Columnas
                    AjustarAnchoColumnas(dr.nombre)
                Next


            Catch ex As Exception
                Throw ex
            Finally
                ' Restores the saved flag even when a resize throws; the inner Catch rethrows to
                ' the outer one, which shows the message.
                boolInitialize = boolInitialize_
            End Try

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub
    Private Sub _BRIVIVIABackgroundWorkerListViewRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        RaiseEvent CCLBackgroundWorkerRunWorkerCompletedListView(sender, e)
    End Sub

    Private Sub _ClickBotones(sender As Object, e As EventArgs)
        Try
            ' Only buttons tagged Personalizado by AgregarBoton are handled; other
            ' ToolStripButtons wired here are ignored.
            If CType(sender, System.Windows.Forms.ToolStripButton).Tag = TipoBoton.Personalizado Then
                ' AccessibleDescription holds AgregarBoton's RegistroSeleccionado as the text
                ' "True" or "False"; only "True" buttons get the selected row.
                If CType(sender, System.Windows.Forms.ToolStripButton).AccessibleDescription = "True" Then
                    If DatosAgrupados() Then
                        ' With no ListView item selected, grouped mode sends no row.
                        If ListView1.SelectedItems.Count <= 0 Then
                            RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripButton).Name, Nothing, Nothing, CCLDatosSeleccionados)
                        Else
                            RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripButton).Name, BRIVIVIACurrentRow, Nothing, CCLDatosSeleccionados)
                        End If
                    Else
                        ' Ungrouped mode sends the current grid cell even when the binding source
                        ' has no current row.
                        If bsDatagridControl.Current Is Nothing Then
                            RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripButton).Name, Nothing, dtgControl.CurrentCell, CCLDatosSeleccionados)
                        Else
                            RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripButton).Name, CType(bsDatagridControl.Current, System.Data.DataRowView).Row, dtgControl.CurrentCell, CCLDatosSeleccionados)
                        End If
                    End If

                Else
                    ' Buttons that do not need a record always get Nothing for both row and cell.
                    RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripButton).Name, Nothing, Nothing, CCLDatosSeleccionados)
                End If
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    Private Sub _ClickBotonesDesplegables(sender As Object, e As EventArgs)
        Try
            If CType(sender, System.Windows.Forms.ToolStripDropDownButton).Tag = TipoBoton.BotonDesplegablePersonalizadoPrincipal Then
                If DatosAgrupados() Then
                    ' BRIVIVIACurrentRow may still be Nothing here; grouped mode never sends a
                    ' grid cell.
                    RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripDropDownButton).Name, BRIVIVIACurrentRow, Nothing, CCLDatosSeleccionados)
                Else
                    RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripDropDownButton).Name, BRIVIVIACurrentRow, dtgControl.CurrentCell, CCLDatosSeleccionados)
                End If
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    Private Sub _ClickBotonesDesplegablesDetalle(sender As Object, e As EventArgs)
        Try
            If CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag = TipoBoton.BotonDesplegablePersonalizadoDetalle Then
                ' A row is sent only when both a current item and a current cell exist; the cell,
                ' which may be Nothing, is sent either way.
                If (bsDatagridControl.Current IsNot Nothing) And (dtgControl.CurrentCell IsNot Nothing) Then
                    RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripMenuItem).Name, CType(bsDatagridControl.Current, System.Data.DataRowView).Row, dtgControl.CurrentCell, CCLDatosSeleccionados)
                Else
                    RaiseEvent CCLClickBotones(CType(sender, System.Windows.Forms.ToolStripMenuItem).Name, Nothing, dtgControl.CurrentCell, CCLDatosSeleccionados)
                End If
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Try
            ' Handlers of CCLEditarClick run before the edit starts; btnEditarRegistro_Click skips
            ' this event.
            RaiseEvent CCLEditarClick(sender, e)
            EditarRegistro()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub EditarRegistro()
        Try
            ' NoEditable, or no current item in the binding source, leaves the call doing nothing.
            If _TipoEdicion <> TipoEdicion.NoEditable Then
                If bsDatagridControl.Current IsNot Nothing Then
                    If _TipoEdicion = TipoEdicion.EnGrilla Then
                        ' EnGrilla edits the row in place; any other edit type hands a copy of the
                        ' row to the external form.
                        EditarRegistroEstilo()
                    Else
                        If DatosAgrupados() Then
                            _AbrirFormularioDeEdicion(BRIVIVIACurrentRow, Nothing)
                        Else
                            _AbrirFormularioDeEdicion(BRIVIVIACurrentRow, dtgControl.CurrentCell)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Function DatosAgrupados() As Boolean
        Try

            ' The result is also stored in the field drs; any Columnas row whose Agrupacion flag
            ' is true puts the control in grouped mode.
            drs = dsDatagridControl.Columnas.Select("Agrupacion")
            If drs.Length > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the row the user has selected in the active view, or Nothing when there is none.
    ''' </summary>
    Private Function BRIVIVIACurrentRow() As DataRow
        Try
            If DatosAgrupados() Then
                If ListView1.SelectedItems.Count > 0 Then
                    ' Grouped mode keeps each row in the Tag of its ListView item; only the first
                    ' selected item counts.
                    Return ListView1.SelectedItems(0).Tag
                End If
            Else
                ' Both checks are evaluated, and a row comes back only when the binding source has
                ' a current item and the grid has a current cell.
                If (bsDatagridControl.Current IsNot Nothing) And (dtgControl.CurrentCell IsNot Nothing) Then
                    Return CType(bsDatagridControl.Current, System.Data.DataRowView).Row
                End If
            End If
            Return Nothing

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub AgregarRegistro()
        Try

            ' FormularioExterno leaves adding to the host, EnGrilla adds a row in the grid, and
            ' NoPermitido only warns.
            Select Case _TipoAdicion

                Case TipoAdicion.FormularioExterno
                    _AbrirFormularioDeAdicion()

                Case TipoAdicion.EnGrilla

                    ' With no grid columns, EnGrilla adds nothing.
                    If dtgControl.Columns.Count > 0 Then

                        If (bsDatagridControl.Current IsNot Nothing) And (BRIVIVIACurrentRow() IsNot Nothing) Then

                            ' A current row still in the Added state is a new row that has not
                            ' been saved. Pressing add again saves it instead of starting another.
                            If BRIVIVIACurrentRow().RowState = DataRowState.Added Then

                                ' The save happens only outside loading, adding and confirming;
                                ' otherwise the code falls through and adds a new row.
                                If Not Cargando And Not AgregandoFilaNueva And Not ConfimandoCambios Then

                                    Dim intColumnaSeleccionada As Integer
                                    ' The cell's column and row are read before ConfirmarCambios,
                                    ' so GuardarFilaNueva gets the position as it was when add was
                                    ' pressed.
                                    intColumnaSeleccionada = dtgControl.CurrentCell.ColumnIndex

                                    Dim intFilaSeleccionada As Integer
                                    intFilaSeleccionada = dtgControl.CurrentCell.RowIndex

                                    ConfirmarCambios()

                                    dtgControl.GuardarFilaNueva(dtgControl.CurrentCell, intColumnaSeleccionada, intFilaSeleccionada)

                                    ' Returns without adding a second row; the caller's Finally
                                    ' still clears the adding flag.
                                    Exit Sub

                                End If

                            End If

                        End If

                        SeleccionarTodasLasColumnas(True)

                        ' Marks the add as in progress; btnAgergar_Click turns the flag off again
                        ' in its Finally.
                        dtgControl.AgregandoFilaNueva = True

                        ' EndEdit commits the row started by AddNew into the table. This makes
                        ' BRIVIVIACurrentRow return it with RowState Added, which the check
                        ' above relies on the next time add is pressed.
                        bsDatagridControl.AddNew()
                        ' Mono neither moves to the new row nor gives it OnRowsAdded's defaults, as
                        ' Windows does.
                        bsDatagridControl.Position = bsDatagridControl.Count - 1
                        ' The grid is told which position holds the new row, so it can prepare
                        ' that row.
                        dtgControl.FilaAgregada(bsDatagridControl.Position)
                        ' The move began editing a cell of the new row before it had its defaults (Mono
                        ' then failed to commit the empty text): the edit takes them.
                        dtgControl.RefreshEdit()
                        bsDatagridControl.EndEdit()

                        ' Keeps the committed new row in the Row field.
                        Row = BRIVIVIACurrentRow()

                        Dim intColumnaSelecionar As Integer
                        intColumnaSelecionar = 0

                        Dim intColumnaSeleccioada As Integer
                        intColumnaSeleccioada = dtgControl.CurrentCell.ColumnIndex

                        Dim intFilaSelecionada As Integer
                        intFilaSelecionada = dtgControl.CurrentCell.RowIndex

                        Dim boolPrimeraColVisible As Boolean
                        boolPrimeraColVisible = True
                        Dim dgvSeleccionar As DataGridViewCell
                        dgvSeleccionar = Nothing

                        ' Starts at column 0 and steps right until it finds a visible cell of the
                        ' new row. For example, with columns 0 and 1 hidden it stops at column 2.
                        Do
                            dgvSeleccionar = dtgControl.Rows(intFilaSelecionada).Cells(intColumnaSelecionar)
                            If dgvSeleccionar.Visible Then
                                dtgControl.CurrentCell = dgvSeleccionar
                                Exit Do
                            Else
                                intColumnaSelecionar = intColumnaSelecionar + 1
                            End If
                        Loop

                        dtgControl.CurrentCell = dgvSeleccionar

                        ' Applies row-level edit styling to the new row, as EnGrilla editing does.
                        EditarRegistroEstilo()

                        Try
                            dtgControl.Cargando = True
                            ' Clearing the filter keeps an active filter from hiding the new row;
                            ' Cargando is raised around it and lowered in Finally even if it
                            ' throws.
                            bsDatagridControl.Filter = ""
                        Finally
                            dtgControl.Cargando = False
                        End Try

                    End If

                Case TipoAdicion.NoPermitido

                    CCLUtilidades.ShowAlert("El control no permite adición")

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub EditarRegistroEstilo()
        Try
            If dtgControl.CurrentRow IsNot Nothing Then
                ' Locks the whole grid first, so only the current row's cells opened below can be
                ' edited.
                DataGridSoloLectura(True)
                dtgControl.CurrentRow.ReadOnly = False
                For Each C As DataGridViewColumn In dtgControl.Columns
                    ' A cell becomes editable only if its column allows changes during editing and
                    ' is not read-only; every other cell of the row is locked and colored
                    ' read-only.
                    If dtgControl(C).ColumnaPermiteModificarEnEdicion And dtgControl(C).ColumnaSoloLectura = False Then
                        dtgControl.CurrentRow.Cells(C.Name).ReadOnly = False
                        dtgControl.CurrentRow.Cells(C.Name).Style.BackColor = _ColorGrillaEdicion
                        If dtgControl(C).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                            ' Combo box cells get their drop-down look so the user can see they
                            ' can be changed.
                            CType(dtgControl.CurrentRow.Cells(C.Name), System.Windows.Forms.DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                        End If
                    Else
                        dtgControl.CurrentRow.Cells(C.Name).ReadOnly = True
                        dtgControl.CurrentRow.Cells(C.Name).Style.BackColor = _ColorGrillaSoloLectura
                    End If
                Next
                ' Records that the current change covers a whole row, not a single cell.
                _TipoModificacionActual = TipoDeModificacionActual.Registro
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub EditarCeldaEstilo()
        Try
            ' Nothing happens for automatic column setup or a non-editable control; only the
            ' current cell is opened, not its row.
            If (_TipoAdicionColumnas <> TipoAdicionColumnas.Automatico) And (_TipoEdicion <> TipoEdicion.NoEditable) Then
                If dtgControl(dtgControl.CurrentCell.ColumnIndex).ColumnaPermiteModificarEnEdicion And dtgControl(dtgControl.CurrentCell.ColumnIndex).ColumnaSoloLectura() = False Then
                    DataGridSoloLectura(True)
                    dtgControl.CurrentCell.ReadOnly = False
                    dtgControl.CurrentCell.Style.BackColor = _ColorGrillaEdicion
                    If dtgControl(dtgControl.CurrentCell.ColumnIndex).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                        CType(dtgControl.CurrentCell, System.Windows.Forms.DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                        CType(dtgControl.CurrentCell, System.Windows.Forms.DataGridViewComboBoxCell).Style.BackColor = _ColorGrillaEdicion
                    End If
                    ' EndEdit and Refresh make the grid show the new read-only state and color at
                    ' once.
                    dtgControl.EndEdit()
                    dtgControl.Refresh()
                    _TipoModificacionActual = TipoDeModificacionActual.Celda
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub EliminarRegistroActual()
        Try
            ' Cargando is raised while the row is removed and lowered in Finally, even when
            ' RemoveCurrent throws.
            dtgControl.Cargando = True
            If bsDatagridControl.Current IsNot Nothing Then
                ' Removes the current item through the binding source, which takes it out of the
                ' bound list.
                bsDatagridControl.RemoveCurrent()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
        End Try
    End Sub

    Private Sub btnEditarRegistro_Click(sender As Object, e As EventArgs) Handles btnEditarRegistro.Click
        Try
            ' Same edit as btnEditar_Click, but without raising CCLEditarClick.
            EditarRegistro()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub btnEditarCelda_Click(sender As Object, e As EventArgs) Handles btnEditarCelda.Click
        Try
            EditarCeldaEstilo()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Adds a custom toolbar button whose click goes to _ClickBotones; RegistroSeleccionado decides
    ''' whether that click sends the selected row and cell.
    ''' </summary>
    Public Sub AgregarBoton(Nombre As String, Titulo As String, Optional Imagen As Image = Nothing, Optional RegistroSeleccionado As Boolean = True)
        Try
            Dim item As New System.Windows.Forms.ToolStripButton
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Magenta
            item.Name = Nombre
            item.Size = New System.Drawing.Size(69, 22)
            item.Text = Titulo
            item.Tag = CCLDatagridControl.TipoBoton.Personalizado
            ' The Boolean is stored as the text "True" or "False", which _ClickBotones compares
            ' against.
            item.AccessibleDescription = RegistroSeleccionado
            CCLToolBarr.Items.Add(item)
            ' The handler is attached to the item found under the name just given.
            AddHandler CCLToolBarr.Items(item.Name).Click, AddressOf _ClickBotones
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds a top-level drop-down button; clicking its main part goes to _ClickBotonesDesplegables
    ''' with the selected row.
    ''' </summary>
    Public Sub AgregarBotonDesplegable(Nombre As String, Titulo As String, Optional Imagen As Image = Nothing)
        Try
            Dim item As New System.Windows.Forms.ToolStripDropDownButton
            item.DisplayStyle = Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Magenta
            item.Name = Nombre
            item.Size = New System.Drawing.Size(69, 22)
            item.Text = Titulo
            item.Tag = CCLDatagridControl.TipoBoton.BotonDesplegablePersonalizadoPrincipal
            CCLToolBarr.Items.Add(item)
            AddHandler CCLToolBarr.Items(item.Name).Click, AddressOf _ClickBotonesDesplegables
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds a detail entry under an existing drop-down named NombreBotonPrincipal; if no drop-down
    ''' has that name, the cast chain fails and the error reaches the caller.
    ''' </summary>
    Public Sub AgregarBotonDesplegable(NombreBotonPrincipal As String, NombreBotonDetalle As String, Titulo As String, Optional Imagen As Image = Nothing)
        Try
            Dim item As System.Windows.Forms.ToolStripItem
            ' Add with text and image creates a menu item in the drop-down, the type
            ' _ClickBotonesDesplegablesDetalle casts its sender to; its text is replaced by Titulo
            ' below.
            item = CType(CCLToolBarr.Items(NombreBotonPrincipal), System.Windows.Forms.ToolStripDropDownButton).DropDownItems.Add(NombreBotonDetalle, Imagen)
            item.DisplayStyle = Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            item.Name = NombreBotonDetalle
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Magenta
            item.Size = New System.Drawing.Size(69, 22)
            item.Text = Titulo
            item.Tag = CCLDatagridControl.TipoBoton.BotonDesplegablePersonalizadoDetalle
            AddHandler CType(CCLToolBarr.Items(NombreBotonPrincipal), System.Windows.Forms.ToolStripDropDownButton).DropDownItems(item.Name).Click, AddressOf _ClickBotonesDesplegablesDetalle
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds a third-level entry under a menu item of an existing drop-down; both parent names must
    ''' already exist, and it shares the detail tag and handler with the second level.
    ''' </summary>
    Public Sub AgregarBotonDesplegableSubNivel(NombreBotonPrincipal As String, NombreBotonNivelPrincipal As String, NombreBotonDetalle As String, Titulo As String, Optional Imagen As Image = Nothing)
        Try
            Dim item As System.Windows.Forms.ToolStripItem
            item = CType(CType(CCLToolBarr.Items(NombreBotonPrincipal), System.Windows.Forms.ToolStripDropDownButton).DropDownItems(NombreBotonNivelPrincipal), System.Windows.Forms.ToolStripMenuItem).DropDownItems.Add(NombreBotonDetalle, Imagen)
            item.DisplayStyle = Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            item.Name = NombreBotonDetalle
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Magenta
            item.Size = New System.Drawing.Size(69, 22)
            item.Text = Titulo
            item.Tag = CCLDatagridControl.TipoBoton.BotonDesplegablePersonalizadoDetalle
            AddHandler CType(CType(CCLToolBarr.Items(NombreBotonPrincipal), System.Windows.Forms.ToolStripDropDownButton).DropDownItems(NombreBotonNivelPrincipal), System.Windows.Forms.ToolStripMenuItem).DropDownItems(item.Name).Click, AddressOf _ClickBotonesDesplegablesDetalle
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds a top-level entry to the context menu. Its click goes to _ClickBotonesMenuItem, and
    ''' Checked sets its initial check mark.
    ''' </summary>
    Public Sub AgregarItemMenu(NombreItemPrincipal As String, TituloItemPrincipal As String, Optional Imagen As Image = Nothing, Optional Checked As Boolean = False)
        Try
            Dim item As New Windows.Forms.ToolStripMenuItem
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Fuchsia
            item.Name = NombreItemPrincipal
            item.Size = New System.Drawing.Size(191, 22)
            item.Text = TituloItemPrincipal
            item.Tag = TipoBoton.MenuPersonalizadoPrincipal
            item.Checked = Checked
            ContextMenuStrip1.Items.Add(item)
            AddHandler item.Click, AddressOf _ClickBotonesMenuItem
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds a sub-entry under the context-menu item named NombreItemPrincipal, which must already
    ''' exist, with the same handler as the top level.
    ''' </summary>
    Public Sub AgregarItemMenu(NombreItemPrincipal As String, NombreSubItem As String, TituloSubItem As String, Optional Imagen As Image = Nothing, Optional Checked As Boolean = False)
        Try
            Dim item As New Windows.Forms.ToolStripMenuItem
            If Imagen IsNot Nothing Then item.Image = Imagen
            item.ImageTransparentColor = System.Drawing.Color.Fuchsia
            item.Name = NombreSubItem
            item.Size = New System.Drawing.Size(191, 22)
            item.Text = TituloSubItem
            item.Tag = TipoBoton.MenuPersonalizadoDetalle
            item.Checked = Checked
            CType(ContextMenuStrip1.Items(NombreItemPrincipal), Windows.Forms.ToolStripMenuItem).DropDownItems.Add(item)
            AddHandler item.Click, AddressOf _ClickBotonesMenuItem
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
