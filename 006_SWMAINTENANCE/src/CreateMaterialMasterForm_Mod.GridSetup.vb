' Builds the grids on the material master form: it declares the columns of eight grid controls,
' fills their two combo columns with lists from the service, and handles two events of the codes
' grid. LoadColumnas registers each column under a field name, and LoadDetalleColumnasTipoComboBox
' attaches lists to the ITU_UOM_ID and ICC_FRECUENCY columns by those same names, so it depends on
' LoadColumnas having run. The three CCLIDatagridControl setup methods pass any exception up to
' their caller. The two event handlers work through the form-level members changeTab, _Row,
' LoadCodes and ShowError, and the combo lists come from service and ctx.
Imports TorreVo
Imports TorreVo.CCLUtilidades
Imports TorreVo.Controls
Imports SW_MTCE_OBJECTS
Imports FensaLia
Imports PrivaTo
Imports Oracle.DataAccess.Client
Imports System.Data
Imports System.Data.Entity
Imports SW_MTCE_OBJECTS.model

Partial Public Class CreateMaterialMasterForm_Mod
    Inherits Form
    Implements TorreVo.CCLIDatagridControl

#Region "Variables"

#End Region

    ''' <summary>
    ''' Each AgregarColumnas call adds one column to one grid. Its first argument is the field name
    ''' the column binds to, and its second is the header text. Most headers are looked up with
    ''' Util.GetResxMessage by key, while ID columns use their raw field name. The order of the
    ''' calls per grid is the order in which they are added.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try


            ' Arguments left empty between commas on later rows take AgregarColumnas' declared
            ' optional defaults. Here the TipoOrden and Nothing values are spelled out instead, so
            ' rows that look alike may still pass different values at the same position.
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_ID", "ITU_ID", True, GetType(Long), TipoCampoDataGridView.Texto, False, False, False, TipoOrden.Ninguno, Nothing, True, 100)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_ITEM_ID", "ITU_ITEM_ID", True, GetType(Long), TipoCampoDataGridView.Texto, False, False, False, , , True, 100)
            ' This is the only Combo column in the unit-of-measure grid. Its choices are supplied
            ' later by the ITU_UOM_ID entry in LoadDetalleColumnasTipoComboBox, so a rename here
            ' must be matched there.
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_UOM_ID", Util.GetResxMessage("TmtQueryMaterialMasterMeasureUniteGrid"), True, GetType(Long), TipoCampoDataGridView.Combo, False, True, False, , True, , 200)
            ' The numerator and denominator are typed Decimal like the other measure values. Only
            ' ITU_EAN_CODE in this grid is held as a String.
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_NUMERATOR_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterMeasureNumeratorValue"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, False, , True, , 100)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_DENOMINATOR_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterMeasureDenominatorValue"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, False, , True, , 100)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_EACH_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterNuniteGrid"), True, GetType(Decimal), TipoCampoDataGridView.Texto, True, True, False, , , , 160)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_LENGTH_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterLenghtGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_WIDTH_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterWidthGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_HEIGHT_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterHightGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_WEIGHT_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterWeightGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_VOLUME_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterVolumenGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_UNITS_PALLET_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterUndPalletGrid"), False, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , True, , 90)
            ' The header here is the literal "EAN", so unlike its neighbours it does not change
            ' with the resource lookup.
            CCLDatagridControlUnidadMedida.AgregarColumnas("ITU_EAN_CODE", "EAN", False, GetType(String), TipoCampoDataGridView.Texto, False, True, True, , True, , 200)

            CCLDatagridControlCaracteristicas.AgregarColumnas("ILS_NAME", Util.GetResxMessage("TmtQueryMaterialMasterDefaultCaractericsGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, , , 400)
            CCLDatagridControlCaracteristicas.AgregarColumnas("ILV_DESCRIPTION", Util.GetResxMessage("TmtQueryMaterialMasterDefaultComponentGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Descendente, , , 150)
            ' A Checkbox column over a String field. The trailing "Y" and "N" are the two text
            ' values passed for it, the same pair used by ICC_ALERT.
            CCLDatagridControlCaracteristicas.AgregarColumnas("IFL_MANDATORY_CHECK", Util.GetResxMessage("TmtQueryMaterialMasterRequiredComponentGrid"), True, GetType(String), TipoCampoDataGridView.Checkbox, False, True, True, TipoOrden.Descendente, True, True, 100, , , , True, "Y", "N")


            CCLDatagridControlMaximosMinimos.AgregarColumnas("RPL_ID", "RPL_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ninguno, False, , 150)
            CCLDatagridControlMaximosMinimos.AgregarColumnas("RCP_CODE", Util.GetResxMessage("TmtQueryMaterialMasterLocationGrid"), False, GetType(String), TipoCampoDataGridView.Texto, False, True, False, , True, , 150)
            ' Stock minimum and maximum are declared as String, not Decimal, so the grid holds
            ' them as text. Any numeric use needs a conversion.
            CCLDatagridControlMaximosMinimos.AgregarColumnas("RPL_STOCK_MIN", Util.GetResxMessage("TmtQueryMaterialMasterStockMinGrid"), False, GetType(String), TipoCampoDataGridView.Texto, False, True, False, , True, , 150)
            CCLDatagridControlMaximosMinimos.AgregarColumnas("RPL_STOCK_MAX", Util.GetResxMessage("TmtQueryMaterialMasterStockMaxGrid"), False, GetType(String), TipoCampoDataGridView.Texto, False, True, False, , True, True, 150)


            'Inboundworks
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_ID", "IIW_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, TipoOrden.Ninguno, Nothing, , 150)
            ' IIW_ITEM_ID and IIW_INBOUNDWORK_ID carry the linking IDs for each row. IWK_CODE and
            ' IWK_NAME are the readable columns shown next to them.
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_ITEM_ID", "IIW_ITEM_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, TipoOrden.Ninguno, Nothing, , 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_INBOUNDWORK_ID", "IIW_INBOUNDWORK_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, TipoOrden.Ninguno, Nothing, , 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IWK_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, False, TipoOrden.Descendente, True, False, 100)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IWK_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, False, TipoOrden.Descendente, True, False, 200)
            ' The validity bounds are typed Date, whereas the audit grid's ITU_CREATED_ON is
            ' declared as String.
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_DATE_FROM", Util.GetResxMessage("AppValidityFromLbl"), True, GetType(Date), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Descendente, True, False, 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_DATE_TO", Util.GetResxMessage("AppValidityToLbl"), True, GetType(Date), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Descendente, True, False, 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_SEQUENCE", Util.GetResxMessage("AppSequenceLbl"), True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Descendente, True, False, 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_CREATED_BY", Util.GetResxMessage("TmtItemsIldrCreatedByLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, False, TipoOrden.Descendente, True, False, 150)
            CclDatagridControlItemInboundWorks.AgregarColumnas("IIW_CREATED_ON", Util.GetResxMessage("TmtItemsCreatedDateLbl"), True, GetType(Date), TipoCampoDataGridView.Texto, True, True, False, TipoOrden.Descendente, True, False, 150)


            CCLDatagridControlAuditoria.AgregarColumnas("IAU_COLUMN_NAME", Util.GetResxMessage("TmtQueryMaterialMasterAuditAttGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, False, , 100)
            CCLDatagridControlAuditoria.AgregarColumnas("IAU_OLD_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterAuditOldValueGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, , False, 150)
            CCLDatagridControlAuditoria.AgregarColumnas("IAU_NEW_VALUE", Util.GetResxMessage("TmtQueryMaterialMasterAuditNewValueGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, , False, 100)
            CCLDatagridControlAuditoria.AgregarColumnas("ITU_CREATED_ON", Util.GetResxMessage("TmtQueryMaterialMasterAuditModifyDateGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, , False, 200)
            CCLDatagridControlAuditoria.AgregarColumnas("ITU_CREATED_BY", Util.GetResxMessage("TmtQueryMaterialMasterAuditModifyByGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, , False, 150)

            CCLDatagridControlMovimiento.AgregarColumnas("KAR_ORDER_TYPE", Util.GetResxMessage("TmtQueryMaterialMasterMovementsDocumentTypGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 150)
            CCLDatagridControlMovimiento.AgregarColumnas("KAR_ORDER", Util.GetResxMessage("TmtQueryMaterialMasterMovementsDocumentGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 90)
            CCLDatagridControlMovimiento.AgregarColumnas("KAR_REASON", Util.GetResxMessage("TmtQueryMaterialMasterMovementsReasonGrid"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 70)
            ' Unlike the other movement columns, this one casts raw integers into the TipoOrden
            ' and TipoDeLetra enums instead of naming members. CType on an enum does not check
            ' that the value is a defined member.
            CCLDatagridControlMovimiento.AgregarColumnas("KAR_QTY", Util.GetResxMessage("TmtQueryMaterialMasterMovementsUnitGrid"), True, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, CType(-1, TipoOrden), True, False, 0, CType(90, TipoDeLetra))
            CCLDatagridControlMovimiento.AgregarColumnas("KAR_QTY_PACKING", Util.GetResxMessage("TmtQueryMaterialMasterMovementsUnitPackingGrid"), True, GetType(Decimal), TipoCampoDataGridView.Texto, False, True, True, , , , 150)
            CCLDatagridControlMovimiento.AgregarColumnas("KAR_DATE", Util.GetResxMessage("TmtQueryMaterialMasterMovementsDateGrid"), True, GetType(Date), TipoCampoDataGridView.Texto, True, True, True, , , , 200)

            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_ID", "ICC_ID", True, GetType(Long), TipoCampoDataGridView.Texto, False, False, False, TipoOrden.Ascendente, False, True, 100)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_ITEM_ID", "ICC_ITEM_ID", True, GetType(Long), TipoCampoDataGridView.Texto, False, False, False, , False, True, 100)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("SCFQ_NAME", "SCFQ_NAME", False, GetType(String), TipoCampoDataGridView.Texto, False, False, False, , True, False, 160)
            ' This is the second Combo column. Its list is attached in
            ' LoadDetalleColumnasTipoComboBox under the key ICC_FRECUENCY, with SCFQ_CODE and
            ' SCFQ_NAME as the item fields. SCFQ_NAME is also registered as its own column just
            ' above.
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_FRECUENCY", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_FRECUENCY"), False, GetType(String), TipoCampoDataGridView.Combo, False, True, False, , True, False, 160)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_INTERVAL", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_INTERVAL"), False, GetType(Long), TipoCampoDataGridView.Texto, False, True, False, , True, False, 100)
            ' The format string shows the day first, then the month, a four-digit year and 24-hour
            ' time with minutes. ICC_END_DATE uses the same format and differs from this row only
            ' in its seventh argument.
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_START_DATE", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_START_DATE"), False, GetType(Date), TipoCampoDataGridView.Texto, False, True, False, , True, False, 140, , , , , , , "dd/MM/yyyy HH:mm", True)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_END_DATE", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_END_DATE"), False, GetType(Date), TipoCampoDataGridView.Texto, False, False, False, , True, False, 140, , , , , , , "dd/MM/yyyy HH:mm", True)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_USERTASK", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_USERTASK"), False, GetType(String), TipoCampoDataGridView.Texto, False, True, False, , True, False, 140)
            CCLDatagridControlConfiguracionInventario.AgregarColumnas("ICC_ALERT", Util.GetResxMessage("TmtQueryMaterialMasterSettingsinventoryDataGrid_ICC_ALERT"), False, GetType(String), TipoCampoDataGridView.Checkbox, False, True, True, , True, False, 120, , , , True, "Y", "N")

            ' ICM_ID, ICM_ITEM_ID and ICM_COMPONENT_ID hold the keys for a component row. The SKU,
            ' description, unit and quantity columns that follow are the readable part.
            CCLDatagridControlComponentes.AgregarColumnas("ICM_ID", "ICM_ID", False, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, TipoOrden.Ninguno, True, True, 100)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_ITEM_ID", "ICM_ITEM_ID", False, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, , True, True, 100)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_COMPONENT_ID", "ICM_COMPONENT_ID", False, GetType(Long), TipoCampoDataGridView.Texto, True, False, False, , True, True, 100)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_COMPONENT_SKU", Util.GetResxMessage("TmtQueryMaterialMasterComponentsSku"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 140)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_COMPONENT_SKU2", Util.GetResxMessage("TmtQueryMaterialMasterComponentsSku2"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 140)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_COMPONENT_DESCRIPTION", Util.GetResxMessage("TmtQueryMaterialMasterComponentsDescription"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 150)
            CCLDatagridControlComponentes.AgregarColumnas("UOM_DESCRIPTION", Util.GetResxMessage("TmtQueryMaterialMasterComponentsUomDescription"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, , , , 150)
            CCLDatagridControlComponentes.AgregarColumnas("ICM_QTY", Util.GetResxMessage("TmtQueryMaterialMasterComponentsQty"), True, GetType(Long), TipoCampoDataGridView.Texto, True, True, True, , , , 100)

        Catch ex As Exception
            ' A failure while adding columns is rethrown to the caller rather than shown here.
            ' LoadDatos and LoadDetalleColumnasTipoComboBox do the same.
            Throw ex
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The column names passed here must match those given in LoadColumnas, so this method belongs
    ''' after that call. Each call passes the list items, the target column, and two field names of
    ''' the item type.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
            ' The unit list is fetched per owner through ctx.Owner.OWN_ID, so ctx.Owner must be
            ' set before this runs. Otherwise reading OWN_ID raises a NullReferenceException,
            ' which is rethrown.
            CCLDatagridControlUnidadMedida.AgregarDetalleColumnasTipoComboBox(Of VIN_UOMS_VO1)(service.TmtGetListUoms(ctx.Owner.OWN_ID), "ITU_UOM_ID", "UOM_ID", "UOM_DESCRIPTION")
            ' The frequency list is fetched with no owner argument, so the same choices are
            ' offered whatever owner is current.
            CCLDatagridControlConfiguracionInventario.AgregarDetalleColumnasTipoComboBox(Of VMT_SCHDLR_FREQUENCIES_VO1)(service.VmtGetListFrequencies(), "ICC_FRECUENCY", "SCFQ_CODE", "SCFQ_NAME")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Evento creado para la pestaña de Portarlos
    ''' </summary>
    Private Sub CCLDatagridControlCodigos_CCLAgregarClick(sender As Object, e As System.EventArgs)
        ' Only sets the form-level changeTab flag. The method has no Handles clause, so it runs
        ' only if attached with AddHandler.
        changeTab = True
    End Sub

    ''' <summary>
    ''' Evento implementado para la pestaña de Portarlos
    ''' </summary>
    Private Sub CCLDatagridControlCodigos_CCLConsultarDatos(dtgControl As CCLDatagridControl)
        Try
            ' Reloads the codes for the record held in _Row, using its MAI_ID value. The
            ' dtgControl argument is not read.
            LoadCodes(_Row("MAI_ID"))
        Catch ex As Exception
            ' Unlike the setup methods, this handler does not rethrow. It shows only the
            ' exception's message through ShowError and returns, so a failed reload leaves the
            ' form open.
            ShowError(ex.Message)
        End Try
    End Sub

End Class
