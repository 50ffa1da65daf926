' Handles the grid events of two tabs of the material master form, cycle-count configuration and
' replenishment min/max locations, and fills the category tree combo. Each handler reads the
' edited DataRow, adds the current material's MAI_ID from _Row and the owner, depot and user from
' ctx, then calls service. A row whose ID column is still 0 has never been stored, and the
' handlers use that to choose between a local removal and a service call. On the min/max tab,
' changeTab is set when a row is added and cleared when that row is saved or deleted, and
' LoadReplenishLocations reloads the grid to drop edits the service rejected.
Imports FensaLia
Imports SW_MTCE_OBJECTS.VO
Imports SW_MTCE_OBJECTS.Common
Imports PrivaTo
Imports System.Threading
Imports SW_MTCE_OBJECTS
Imports TorreVo

Partial Public Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form

#Region "Pestaña Gestión de Inventario "

    ''' <summary>
    ''' The service creates the cycle-count record and returns its ID, which is written into ICC_ID
    ''' so later edits of this row go to UpdateCycleCounting.
    ''' </summary>
    Private Sub CCLDatagridControlConfiguracionInventario_CCLGuardarFilaNueva(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell, ByVal TipoAcceso As TorreVo.CCLDatagridControl.TipoDeAccesoADatos) Handles CCLDatagridControlConfiguracionInventario.CCLGuardarFilaNueva
        Try
            Row("ICC_ID") = service.CreateCycleCounting(_Row("MAI_ID"), Row("ICC_FRECUENCY"), Row("ICC_INTERVAL"), Row("ICC_START_DATE"), Row("ICC_END_DATE"), Row("ICC_USERTASK"), Row("ICC_ALERT"), ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
        Catch ex As Exception
            ' If creation failed, ICC_ID was never assigned, so the unsaved row is taken out of
            ' the grid instead of being left there looking saved.
            If Row("ICC_ID") = 0 Then
                CCLDatagridControlConfiguracionInventario.EliminarRegistroActual()
            End If
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControlConfiguracionInventario_CCLCeldaModificada(ByVal Row As System.Data.DataRow, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal RowState As System.Data.DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControlConfiguracionInventario.CCLCeldaModificada
        Try
            ' Every column of the row is sent on each cell change, not only the edited one.
            service.UpdateCycleCounting(Row("ICC_ID"), ctx.UserName, _Row("MAI_ID"), Row("ICC_FRECUENCY"), Row("ICC_INTERVAL"), Row("ICC_START_DATE"), Row("ICC_END_DATE"), Row("ICC_USERTASK"), Row("ICC_ALERT"))
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControlConfiguracionInventario_CCLValidarCelda(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles CCLDatagridControlConfiguracionInventario.CCLValidarCelda
        Try
            ' Dates are not checked while a new row is being added; outside that, only the start
            ' and end date columns are validated here.
            If Not CCLDatagridControlConfiguracionInventario.CCLDataGridView.AgregandoFilaNueva Then
                If CCLDatagridControlConfiguracionInventario.CCLDataGridView.Columns(e.ColumnIndex).Name = "ICC_START_DATE" Or CCLDatagridControlConfiguracionInventario.CCLDataGridView.Columns(e.ColumnIndex).Name = "ICC_END_DATE" Then
                    ' Catches an empty date in the new input: no date, or the default DateTime it
                    ' is read as.
                    If Not IsDate(e.FormattedValue) OrElse CDate(e.FormattedValue) = Date.MinValue Then
                        CCLUtilidades.ShowAlert("Es necesario ingresar una fecha con hora valida, utilizando el formato Dia/Mes/Año Hora:Minuto")
                        ' Cancelling the validation keeps the focus in the cell until a valid date
                        ' is entered.
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Pestaña Máximos Minimos"

    Private Sub CCLDatagridControlMaximosMinimos_CCLAgregarClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCLDatagridControlMaximosMinimos.CCLAgregarClick
        Try
            ' Marks that a new min/max row is pending; the save and delete handlers clear it
            ' again.
            changeTab = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControlMaximosMinimos.CCLConsultarDatos
        Try
            LoadReplenishLocations(_Row("MAI_ID"))
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation defaults to the second button, so pressing Enter does not delete.
    ''' </summary>
    Private Sub CCLDatagridControlMaximosMinimos_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControlMaximosMinimos.CCLEliminarFila
        Try
            Dim result As Boolean = CCLUtilidades.Confirmacion("Esta seguro que desea eliminar el registro seleccionado", MessageBoxDefaultButton.Button2)
            If result Then
                ' RPL_ID 0 means the location was never saved, so it is only removed from the
                ' grid; a stored one is deleted through the service and the grid is reloaded from
                ' it.
                Dim esNuevo As Boolean = Row("RPL_ID") = 0
                If esNuevo Then
                    CCLDatagridControlMaximosMinimos.EliminarRegistroActual()
                    changeTab = False
                Else
                    service.TmtMaterialMasterDeleteReplenishLocations(Row("RPL_ID"), ctx.UserName)
                    changeTab = False
                    LoadReplenishLocations(_Row("MAI_ID"))
                End If

            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLGuardarFilaNueva(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell, ByVal TipoAcceso As TorreVo.CCLDatagridControl.TipoDeAccesoADatos) Handles CCLDatagridControlMaximosMinimos.CCLGuardarFilaNueva
        Try
            ' The ID returned by the service is kept in RPL_ID, which later marks the row as
            ' stored for delete and update.
            Row("RPL_ID") = service.TmtMaterialMasterCreateReplenishLocations(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row("RCP_CODE"), _Row("MAI_ID"), Row("RPL_STOCK_MIN"), Row("RPL_STOCK_MAX"), ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
            ' Reloading drops the row that failed to save, so the grid matches what is stored.
            LoadReplenishLocations(_Row("MAI_ID"))
        Finally
            ' Runs whether or not the save succeeded, so the pending-row flag never outlives this
            ' attempt.
            changeTab = False
        End Try

    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLCeldaModificada(ByVal Row As System.Data.DataRow, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal RowState As System.Data.DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControlMaximosMinimos.CCLCeldaModificada
        Try
            ' Errors thrown by ModificarMaximosMinimos reach this Catch after the grid has already
            ' been reloaded.
            ModificarMaximosMinimos(Row)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the update object in the form field newREPLENISH from the row, with the material ID
    ''' taken from _Row rather than from the row itself.
    ''' </summary>
    Private Sub ModificarMaximosMinimos(Row As Object)
        Try
            newREPLENISH = New VIN_REPLENISH_LOCATIONS_VO2

            newREPLENISH.RPL_ID = Row("RPL_ID")
            newREPLENISH.RPL_ITEM_ID = _Row("MAI_ID")
            newREPLENISH.RCP_CODE = Row("RCP_CODE")
            newREPLENISH.RPL_STOCK_MIN = Row("RPL_STOCK_MIN")
            newREPLENISH.RPL_STOCK_MAX = Row("RPL_STOCK_MAX")
            service.TmtMaterialMasterUpdateReplenishLocations(newREPLENISH, ctx.UserName)
        Catch ex As Exception
            ' On failure the grid is reloaded to discard the rejected edit, then the exception is
            ' passed on so the caller shows it.
            LoadReplenishLocations(_Row("MAI_ID"))
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; adds no custom buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLFilaAdicionada(ByVal Row As System.Data.DataRow, ByVal e As System.EventArgs)

    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLFilaModificada(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CCLDatagridControlMaximosMinimos_CCLCellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        Try
            ' Duplicate and empty checks are skipped while the grid is loading or a new row is
            ' being added.
            If Not CCLDatagridControlMaximosMinimos.Cargando And Not CCLDatagridControlMaximosMinimos.AgregandoFilaNueva Then
                Dim msgRow = ""
                ' The code is rejected when any row other than the one being edited has it; that
                ' row still holds its old code while editing. Single quotes are doubled so the
                ' typed code stays one literal in the filter expression.
                If CCLDatagridControlMaximosMinimos.CCLDatos.Datos.Select("RCP_CODE ='" + e.FormattedValue.ToString.Replace("'", "''") + "'").Any(Function(r) r IsNot CType(CCLDatagridControlMaximosMinimos.CCLDataGridView.Rows(e.RowIndex).DataBoundItem, DataRowView).Row) Then
                    CCLUtilidades.ShowAlert("La ubicación ingresada ya existe")
                    e.Cancel = True
                End If
                ' An empty value also sets the cell's ErrorText, so the grid marks the cell as
                ' well as showing the alert.
                If String.IsNullOrEmpty(e.FormattedValue) Then
                    CCLDatagridControlMaximosMinimos.CCLDataGridView.CurrentCell.ErrorText = "Es necesario ingresar un valor"
                    CCLUtilidades.ShowAlert("Es necesario ingresar un valor")
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
#End Region

    Private Sub CmbCategory_Click(sender As Object, e As System.EventArgs) Handles CmbCategory.Click
        Try
            ' Categories are fetched again from the service on every click, so the tree always
            ' reflects the current list.
            Dim category As List(Of VMT_ITEM_CATEGORIES_VO1) = service.TmtGetListItemCategories(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)

            CmbCategory.NodesClear()
            ' The default node gets "0" as its third argument, the same value later given to
            ' CreateNodes and used as the initial selection.
            CmbCategory.InsertNode(CmbCategory.CCLDefaultNodeName, CmbCategory.CCLDefaultNodeValue, "0")

            For i As Integer = 0 To category.Count - 1
                ' Each category is inserted with its ITC_ROOT_ID as the third argument, converted
                ' to text.
                CmbCategory.InsertNode(category(i).ITC_NAME, category(i).ITC_ID, category(i).ITC_ROOT_ID.ToString)
            Next
            CmbCategory.CreateNodes("0", Nothing)
            CmbCategory.ExpandAllNodes()
            ' Selection is reset to "0" first; when _Row is Nothing it stays there, otherwise it
            ' moves to the material's MAI_CATEGORY_ID.
            CmbCategory.CCLSelectedValue = "0"
            If Not _Row Is Nothing Then
                CmbCategory.CCLSelectedValue = _Row("MAI_CATEGORY_ID").ToString
            End If
            ' Brings the combo in front of overlapping controls so the tree is not hidden.
            CmbCategory.BringToFront()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Has no body; nothing in this file attaches it to an event.
    ''' </summary>
    Private Sub CCLDatagridControlConfiguracionInventario_ClientSizeChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
End Class
