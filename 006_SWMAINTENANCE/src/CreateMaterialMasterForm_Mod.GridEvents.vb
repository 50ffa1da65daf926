' Event handlers for the material master form's grids and its tolerance box, all keyed on the
' material id held in _Row("MAI_ID"). The codes, units of measure and cycle-count configuration
' grids turn row edits into service calls. Inserts write the id the service returns back into the
' row, and the handlers reload the grid from the service after deletes and failed saves. A row
' whose id column is 0 has not been stored yet, so deleting it skips the service. The changeTab
' flag is set when a unit-of-measure row is started and cleared once a save or delete finishes.
' The characteristics, audit, inventory and movements grids only reload when asked, and the
' inventory grid's columns are reformatted after its background load completes.
Imports TorreVo.CCLUtilidades
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data.OleDb
Imports TorreVo
Imports SW_MTCE_OBJECTS
Imports PrivaTo
Imports FensaLia

Partial Public Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Deletes a code row after confirmation. Button1 (Yes) is the default, so pressing Enter
    ''' confirms. Errors from the service or the reload are caught by the inner handler and shown in
    ''' a message box.
    ''' </summary>
    Private Sub CCLDatagridControlCodigos_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell)
        Try
            Try
                If MessageBox.Show(Util.GetResxMessage("TmtQueryMaterialMasterDeleteCodeConfirm"),
                                   Util.GetResxMessage("AppMessageConfirm"),
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Warning,
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' An IEN_ID of 0 means the code was never inserted, so no service call or
                    ' reload is made. Only the changeTab flag is cleared.
                    If Row("IEN_ID") = 0 Then
                        changeTab = False
                        Return
                    End If
                    service.TmtMaterialMasterDeleteCode(Row("IEN_ID"), ctx.UserName)

                    changeTab = False
                    ' Reloading from the service makes the grid match the stored codes after the
                    ' delete.
                    LoadCodes(_Row("MAI_ID"))
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message,
                                Util.GetResxMessage("AppError"),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Try
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a new code for the current material. The id returned by the service replaces the 0
    ''' placeholder in IEN_ID, so a later delete of this row reaches the service instead of taking
    ''' the unsaved-row branch.
    ''' </summary>
    Private Sub CCLDatagridControlCodigos_CCLGuardarFilaNueva(Row As DataRow, CurrentCell As DataGridViewCell, TipoAcceso As TorreVo.CCLDatagridControl.TipoDeAccesoADatos)
        Try
            Try
                Row("IEN_ID") = service.TmtMaterialMasterInsertCode(_Row("MAI_ID"),
                                                                    Row("IEN_EAN_ID"),
                                                                    Row("IEN_VALUE"),
                                                                    ctx.UserName)
            Catch ex As Exception
                ' Rethrowing hands the error to the outer handler, which reports it. The Finally
                ' block still clears changeTab first, so a failed insert also ends the add state.
                Throw ex
            Finally
                changeTab = False
            End Try
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks that a unit-of-measure row is being added. The save and delete handlers reset the flag
    ''' to False.
    ''' </summary>
    Private Sub CCLDatagridControlUnidadMedida_CCLAgregarClick(sender As Object, e As EventArgs) Handles CCLDatagridControlUnidadMedida.CCLAgregarClick
        Try
            changeTab = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both the cell-changed and row-changed events go through ModificarUnidadMedida, so every edit
    ''' recomputes the each value and sends an update.
    ''' </summary>
    Private Sub CCLDatagridControlUnidadMedida_CCLCeldaModificada(Row As DataRow, sender As Object, e As DataGridViewCellEventArgs, RowState As DataRowState, NombreColumna As String, TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControlUnidadMedida.CCLCeldaModificada
        Try
            ModificarUnidadMedida(Row)
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControlUnidadMedida_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControlUnidadMedida.CCLConsultarDatos
        Try
            LoadMeasureUnit(_Row("MAI_ID"))
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControlUnidadMedida_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControlUnidadMedida.CCLEliminarFila
        Try
            Dim mensaje As Boolean
            ' True only when the user answers Yes. Button1 (Yes) is the default button.
            mensaje = MessageBox.Show(Util.GetResxMessage("TmtQueryMaterialMasterDeleteUomsConfirm"), _
                                           Util.GetResxMessage("AppMessageConfirm"),  _
                                           MessageBoxButtons.YesNo, _
                                           MessageBoxIcon.Warning, _
                                           MessageBoxDefaultButton.Button1) = DialogResult.Yes

            If mensaje Then

                Dim esNuevo As Boolean
                ' An ITU_ID of 0 marks a row that was added in the grid but never stored.
                esNuevo = Row("ITU_ID") = 0

                If esNuevo Then
                    ' An unsaved row is only removed from the grid, because nothing exists in the
                    ' service to delete.
                    CCLDatagridControlUnidadMedida.EliminarRegistroActual()
                    changeTab = False
                Else
                    service.TmtMaterialMasterDeleteUoms(Row("ITU_ID"), ctx.UserName)
                    changeTab = False
                    ' After a stored row is deleted, the grid is reloaded so it shows what the
                    ' service now holds.
                    LoadMeasureUnit(_Row("MAI_ID"))
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, _
                            Util.GetResxMessage("AppError"), _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CCLDatagridControlUnidadMedida_CCLFilaModificada(Row As Object, sender As Object, e As DataGridViewCellEventArgs) Handles CCLDatagridControlUnidadMedida.CCLFilaModificada
        Try
            ModificarUnidadMedida(Row)
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the each value from the row's numerator and denominator, copies the row into
    ''' newUoms and sends it as an update under the row's ITU_ID. For example, numerator 12 and
    ''' denominator 4 give an each value of 3.
    ''' </summary>
    Private Sub ModificarUnidadMedida(Row As Object)
        Try
            ' A denominator of 0 gives an each value of 0 instead of a division-by-zero error.
            If Row("ITU_DENOMINATOR_VALUE") = 0 Then
                Row("ITU_EACH_VALUE") = 0
            Else
                Row("ITU_EACH_VALUE") = CDec(Row("ITU_NUMERATOR_VALUE")) / CDec(Row("ITU_DENOMINATOR_VALUE"))
            End If

            newUoms = New VMT_ITEM_UOMS_VO1
            newUoms.ITU_ITEM_ID = _Row("MAI_ID")
            ' The update targets this ITU_ID. For a row still at 0 (not yet inserted), the update
            ' is sent with id 0.
            newUoms.ITU_ID = Row("ITU_ID")
            newUoms.ITU_NUMERATOR_VALUE = Row("ITU_NUMERATOR_VALUE")
            newUoms.ITU_DENOMINATOR_VALUE = Row("ITU_DENOMINATOR_VALUE")
            newUoms.ITU_EACH_VALUE = Row("ITU_EACH_VALUE")
            newUoms.ITU_HEIGHT_VALUE = Row("ITU_HEIGHT_VALUE")
            newUoms.ITU_LENGTH_VALUE = Row("ITU_LENGTH_VALUE")
            newUoms.ITU_UNITS_PALLET_VALUE = Row("ITU_UNITS_PALLET_VALUE")
            newUoms.ITU_UOM_ID = Row("ITU_UOM_ID")
            newUoms.ITU_VOLUME_VALUE = Row("ITU_VOLUME_VALUE")
            newUoms.ITU_WEIGHT_VALUE = Row("ITU_WEIGHT_VALUE")
            newUoms.ITU_WIDTH_VALUE = Row("ITU_WIDTH_VALUE")
            newUoms.ITU_EAN_CODE = Row("ITU_EAN_CODE")

            service.TmtMaterialMasterUpdateUniteMeassure(newUoms, ctx.UserName)

        Catch ex As Exception
            ' On any failure, the grid is reloaded from the service to discard the local edit. The
            ' error is then rethrown so the calling event handler shows it.
            LoadMeasureUnit(_Row("MAI_ID"))

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new unit of measure for the current material. Unlike the update path,
    ''' ITU_EACH_VALUE is taken from the row as it stands and is not recomputed here.
    ''' </summary>
    Private Sub CCLDatagridControlUnidadMedida_CCLGuardarFilaNueva(Row As DataRow, CurrentCell As DataGridViewCell, TipoAcceso As TorreVo.CCLDatagridControl.TipoDeAccesoADatos) Handles CCLDatagridControlUnidadMedida.CCLGuardarFilaNueva
        Try
            Try
                newUoms = New VMT_ITEM_UOMS_VO1
                newUoms.ITU_ITEM_ID = _Row("MAI_ID")
                newUoms.ITU_NUMERATOR_VALUE = Row("ITU_NUMERATOR_VALUE")
                newUoms.ITU_DENOMINATOR_VALUE = Row("ITU_DENOMINATOR_VALUE")
                newUoms.ITU_EACH_VALUE = Row("ITU_EACH_VALUE")
                newUoms.ITU_HEIGHT_VALUE = Row("ITU_HEIGHT_VALUE")
                newUoms.ITU_LENGTH_VALUE = Row("ITU_LENGTH_VALUE")
                newUoms.ITU_UNITS_PALLET_VALUE = Row("ITU_UNITS_PALLET_VALUE")
                newUoms.ITU_UOM_ID = Row("ITU_UOM_ID")
                newUoms.ITU_VOLUME_VALUE = Row("ITU_VOLUME_VALUE")
                newUoms.ITU_WEIGHT_VALUE = Row("ITU_WEIGHT_VALUE")
                newUoms.ITU_WIDTH_VALUE = Row("ITU_WIDTH_VALUE")
                newUoms.ITU_EAN_CODE = Row("ITU_EAN_CODE")

                ' Storing the returned id in ITU_ID lets later edits update this record, and stops
                ' a later delete from treating the row as unsaved.
                Row("ITU_ID") = service.TmtMaterialMasterInsertUoms(newUoms, ctx.UserName)
            Catch ex As Exception
                MessageBox.Show(ex.Message,
                               Util.GetResxMessage("AppError"),
                               MessageBoxButtons.OK,
                               MessageBoxIcon.Error)

                ' After a failed insert, reloading from the service drops the row that could not
                ' be stored.
                LoadMeasureUnit(_Row("MAI_ID"))
            Finally
                ' Runs on success and on failure, so the add state always ends once a save attempt
                ' finishes.
                changeTab = False
            End Try
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the tolerance text as it is typed. Setting Text inside this handler raises
    ''' TextChanged again, and boolMmodificandoTexto makes those nested calls skip the checks.
    ''' </summary>
    Private Sub txtTolerancia_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTolerancia.TextChanged
        Try
            If boolMmodificandoTexto = False Then
                boolMmodificandoTexto = True
                ' A non-numeric value loses its final character, which is the one just typed when
                ' typing at the end. For example, "12a" becomes "12", and a single bad character
                ' leaves the box empty.
                If Not IsNumeric(txtTolerancia.Text) Then
                    If txtTolerancia.Text.Length > 1 Then
                        txtTolerancia.Text = txtTolerancia.Text.Substring(0, txtTolerancia.Text.Length - 1)
                    Else
                        txtTolerancia.Text = ""
                    End If
                Else
                    ' A number outside 0 to 100 raises an alert and loses its final character. For
                    ' example, typing 5 after "100" gives "1005", which reverts to "100".
                    If Not (CDec(txtTolerancia.Text) >= 0 And CDec(txtTolerancia.Text) <= 100) Then
                        TorreVo.CCLUtilidades.ShowAlert("Es necesario ingresar valores entre 0 y 100")
                        If txtTolerancia.Text.Length > 1 Then
                            txtTolerancia.Text = txtTolerancia.Text.Substring(0, txtTolerancia.Text.Length - 1)
                        Else
                            txtTolerancia.Text = ""
                        End If
                    End If

                End If

            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        Finally
            boolMmodificandoTexto = False
            ' Assigning Text moves the caret, so it is placed back at the end of the text to let
            ' typing continue.
            txtTolerancia.Select(txtTolerancia.Text.Length, 0)
        End Try
    End Sub
    Private Sub txtTolerancia_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtTolerancia.Validating
        Try
            ' The box may be left empty (no tolerance). Cancelling keeps focus here until the
            ' value is a number from 0 to 100.
            If Not IsNumeric(txtTolerancia.Text) Then
                e.Cancel = txtTolerancia.Text <> ""
            Else
                If Not (CDec(txtTolerancia.Text) >= 0 And CDec(txtTolerancia.Text) <= 100) Then
                    TorreVo.CCLUtilidades.ShowAlert("Es necesario ingresar valores entre 0 y 100")
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to the characteristics grid's reload request; it loads the characteristics of the
    ''' current material.
    ''' </summary>
    Private Sub CCLDatagridControlComponentes_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControlCaracteristicas.CCLConsultarDatos
        Try
            LoadCaracteristics(_Row("MAI_ID"))
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the audit rows of the current material when the audit grid asks for data.
    ''' </summary>
    Private Sub CCLDatagridControlAuditoria_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControlAuditoria.CCLConsultarDatos
        Try
            LoadAuditory(_Row("MAI_ID"))
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

#Region " Movimientos "

    ''' <summary>
    ''' Configures the inventory grid once its background query has completed. Calls with False and
    ''' Nothing target the id and internal columns, and the two-argument calls give the visible
    ''' columns their Spanish captions. The three date columns then get fixed widths. Columns(name)
    ''' returns Nothing for a missing column, so a renamed field makes the width line throw, and
    ''' ShowError reports it.
    ''' </summary>
    Private Sub CCLDatagridControlInventario_CCLBackgroundWorkerDataTableRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControlInventario.CCLBackgroundWorkerRunWorkerCompleted
        Try
            CCLDatagridControlInventario.ModificarColumna("LPN_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("RN",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("QST_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("LPI_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("LPN_LOCATION_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("LPN_LOCATION_TYPE",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("MAI_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("UOM_ID",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("MAI_PRICE",
                             False,
                             Nothing)

            CCLDatagridControlInventario.ModificarColumna("LPN_CODE",
                             "LPN")

            CCLDatagridControlInventario.ModificarColumna("LPN_LOCATION",
                             "LOCALIZACIÓN")

            CCLDatagridControlInventario.ModificarColumna("MAI_SKU",
                             "SKU")

            CCLDatagridControlInventario.ModificarColumna("MAI_SKU2",
                             "SKU2")

            CCLDatagridControlInventario.ModificarColumna("MAI_DESCRIPTION",
                             "DESCRIPCIÓN")

            CCLDatagridControlInventario.ModificarColumna("LPI_EACH_QTY",
                             "UNIDADES")

            CCLDatagridControlInventario.ModificarColumna("UOM_CODE",
                             "UOM")

            CCLDatagridControlInventario.ModificarColumna("LPI_PACKING_QTY",
                             "CAJAS")

            CCLDatagridControlInventario.ModificarColumna("MAI_PACKAGING",
                             "EMBALAJE")

            CCLDatagridControlInventario.ModificarColumna("LPI_QTY_BOOKING",
                             "RESERVA")

            CCLDatagridControlInventario.ModificarColumna("LPI_INBOUND_DATE",
                             "FECHA DE ENTRADA")

            CCLDatagridControlInventario.ModificarColumna("QST_NAME",
                             "ESTADO")

            CCLDatagridControlInventario.ModificarColumna("LPI_LOT",
                             "LOTE")

            CCLDatagridControlInventario.ModificarColumna("LPI_CREATED_DATE",
                             "FECHA DE FABRICACION")

            CCLDatagridControlInventario.ModificarColumna("LPI_EXPIRY_DATE",
                             "FECHA DE CADUCIDAD")

            CCLDatagridControlInventario.ModificarColumna("LPI_WEIGHT",
                             "PESO")

            CCLDatagridControlInventario.ModificarColumna("LPI_SERIAL",
                             "SERIAL")

            CCLDatagridControlInventario.CCLDataGridView.Columns("LPI_INBOUND_DATE").Width = 150
            CCLDatagridControlInventario.CCLDataGridView.Columns("LPI_CREATED_DATE").Width = 160
            CCLDatagridControlInventario.CCLDataGridView.Columns("LPI_EXPIRY_DATE").Width = 150
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Load failures on the inventory grid are shown with ShowAlert rather than ShowError.
    ''' </summary>
    Private Sub CCLDatagridControlInventario_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControlInventario.CCLConsultarDatos
        Try
            LoadInventory(_Row("MAI_ID"))
        Catch ex As Exception
            ShowAlert(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the whole exception to the ShowError overload instead of only its message.
    ''' </summary>
    Private Sub CCLDatagridControlMovimiento_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControlMovimiento.CCLConsultarDatos
        Try
            LoadMovements(_Row("MAI_ID"))
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Conteos Cíclicos"

    ''' <summary>
    ''' Wired to the inventory configuration grid: it reloads the cycle-count settings of the
    ''' current material.
    ''' </summary>
    Private Sub CCLDatagridControlConteosCiclicos_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControlConfiguracionInventario.CCLConsultarDatos
        Try
            LoadConfiguracionInventario(_Row("MAI_ID"))
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a cycle-count configuration row after confirmation, with Button2 passed as the
    ''' default button. Unlike the other delete handlers, changeTab is left untouched here.
    ''' </summary>
    Private Sub CCLDatagridControlConfiguracionInventario_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControlConfiguracionInventario.CCLEliminarFila
        Try
            If TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea eliminar el registro seleccionado", MessageBoxDefaultButton.Button2) = True Then
                ' An ICC_ID of 0 means the row was never stored, so it is only removed from the
                ' grid. Otherwise the service deletes it.
                If Row("ICC_ID") = 0 Then
                    CCLDatagridControlConfiguracionInventario.EliminarRegistroActual()
                Else
                    service.DeleteCycleCounting(Row("ICC_ID"), ctx.UserName)
                End If
                ' Runs for both branches, so even a locally removed unsaved row is followed by a
                ' full reload from the service.
                LoadConfiguracionInventario(_Row("MAI_ID"))
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

End Class
