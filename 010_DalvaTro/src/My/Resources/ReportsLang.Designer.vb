Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class ReportsLang

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DalvaTro.ReportsLang", GetType(ReportsLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AppAllLbl() As String
            Get
                Return ResourceManager.GetString("AppAllLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCstCodeLbl() As String
            Get
                Return ResourceManager.GetString("AppCstCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppCstNameLbl() As String
            Get
                Return ResourceManager.GetString("AppCstNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppDocumentLbl() As String
            Get
                Return ResourceManager.GetString("AppDocumentLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppFilterDateLbl() As String
            Get
                Return ResourceManager.GetString("AppFilterDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppInboundLbl() As String
            Get
                Return ResourceManager.GetString("AppInboundLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppInitialBalanceLbl() As String
            Get
                Return ResourceManager.GetString("AppInitialBalanceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppInputSettingsLbl() As String
            Get
                Return ResourceManager.GetString("AppInputSettingsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppInvoiceLbl() As String
            Get
                Return ResourceManager.GetString("AppInvoiceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppLotLbl() As String
            Get
                Return ResourceManager.GetString("AppLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMessage() As String
            Get
                Return ResourceManager.GetString("AppMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMessageConfirm() As String
            Get
                Return ResourceManager.GetString("AppMessageConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppMoveOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppMoveOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("AppOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOutboundLbl() As String
            Get
                Return ResourceManager.GetString("AppOutboundLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppOutputSettingsLbl() As String
            Get
                Return ResourceManager.GetString("AppOutputSettingsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPricingOutboundLbl() As String
            Get
                Return ResourceManager.GetString("AppPricingOutboundLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPrincingInboundLbl() As String
            Get
                Return ResourceManager.GetString("AppPrincingInboundLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPrintLbl() As String
            Get
                Return ResourceManager.GetString("AppPrintLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPrvNameLbl() As String
            Get
                Return ResourceManager.GetString("AppPrvNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPrvUidLbl() As String
            Get
                Return ResourceManager.GetString("AppPrvUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppPutwayLbl() As String
            Get
                Return ResourceManager.GetString("AppPutwayLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppRangeLbl() As String
            Get
                Return ResourceManager.GetString("AppRangeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppRelocateLbl() As String
            Get
                Return ResourceManager.GetString("AppRelocateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppReplenishLbl() As String
            Get
                Return ResourceManager.GetString("AppReplenishLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppRowCountLbl() As String
            Get
                Return ResourceManager.GetString("AppRowCountLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSearchBtn() As String
            Get
                Return ResourceManager.GetString("AppSearchBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSelectBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppSelectFileBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectFileBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppsOfLbl() As String
            Get
                Return ResourceManager.GetString("AppsOfLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppStateLbl() As String
            Get
                Return ResourceManager.GetString("AppStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppStrCodeLbl() As String
            Get
                Return ResourceManager.GetString("AppStrCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppStrNameLbl() As String
            Get
                Return ResourceManager.GetString("AppStrNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTitlePackingQueryLbl() As String
            Get
                Return ResourceManager.GetString("AppTitlePackingQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("AppTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTransferInputLb() As String
            Get
                Return ResourceManager.GetString("AppTransferInputLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTransferLbl() As String
            Get
                Return ResourceManager.GetString("AppTransferLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTransferOutputLbl() As String
            Get
                Return ResourceManager.GetString("AppTransferOutputLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTransitLbl() As String
            Get
                Return ResourceManager.GetString("AppTransitLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppTypeOutboundLbl() As String
            Get
                Return ResourceManager.GetString("AppTypeOutboundLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppUnauthorizedActionAlert() As String
            Get
                Return ResourceManager.GetString("AppUnauthorizedActionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppUnsuscribeLbl() As String
            Get
                Return ResourceManager.GetString("AppUnsuscribeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ddl100ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl100ValuesName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ddl200ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl200ValuesName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ddl50ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl50ValuesName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DdlAllValuesName() As String
            Get
                Return ResourceManager.GetString("DdlAllValuesName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DdlFirstValueName() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DdlReasonEValueName() As String
            Get
                Return ResourceManager.GetString("DdlReasonEValueName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DdlReasonSValueName() As String
            Get
                Return ResourceManager.GetString("DdlReasonSValueName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclCopyrightLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclCopyrightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclCopyrightLbl1() As String
            Get
                Return ResourceManager.GetString("DefaultRdclCopyrightLbl1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclCopyrightLbl2() As String
            Get
                Return ResourceManager.GetString("DefaultRdclCopyrightLbl2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclDepotNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclOwnerNameLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclOwnerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclPageNumberLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclPageNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclPageNumberLbl1() As String
            Get
                Return ResourceManager.GetString("DefaultRdclPageNumberLbl1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessDateLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessDateLbl1() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessDateLbl1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessTimeLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessTimeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessTimeLbl1() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessTimeLbl1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrdeOrderLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrdeOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderCityLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderDateLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderDeliveryDateLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderDeliveryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderPackingSlipIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderPriceTaxesLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderPriceTaxesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderQtyDeliveryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderRowNumberLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderRowNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderTotalLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderWalQtyLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderWalQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderWayIdLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderWayIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeliveryOrderWeightLbl() As String
            Get
                Return ResourceManager.GetString("DeliveryOrderWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GrpRackPositionsStatesLbl() As String
            Get
                Return ResourceManager.GetString("GrpRackPositionsStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryChkDatesLb() As String
            Get
                Return ResourceManager.GetString("InventoryChkDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryCreatedBeginLb() As String
            Get
                Return ResourceManager.GetString("InventoryCreatedBeginLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryCreatedEndLb() As String
            Get
                Return ResourceManager.GetString("InventoryCreatedEndLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryDeliveryOrderForm() As String
            Get
                Return ResourceManager.GetString("InventoryDeliveryOrderForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryDeliveryOrderFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryDeliveryOrderFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryGrpDateInterfaceLb() As String
            Get
                Return ResourceManager.GetString("InventoryGrpDateInterfaceLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryGrpDateLpnCodeLb() As String
            Get
                Return ResourceManager.GetString("InventoryGrpDateLpnCodeLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormDescriptionLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormEan13Lbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormLbl() As String
            Get
                Return ResourceManager.GetString("InventoryItemsFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormLocationLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormLpnLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryItemsFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormQtyAvailableLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormQtyAvailableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormQtyBookingLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormQtyBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormQtyLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormSku2Lbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormSkuLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormSlotClassificationLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormSlotClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("InventoryItemsFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsFormUomLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsFormUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsQtyAvailableLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsQtyAvailableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsQtyBookingLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsQtyBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsQtyTotalLbl() As String
            Get
                Return Global.DalvaTro.My.Resources.ReportsLang.ResourceManager.GetString("InventoryItemsQtyTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryItemsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("InventoryItemsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryKardexFormLbl() As String
            Get
                Return ResourceManager.GetString("InventoryKardexFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryKardexTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("InventoryKardexTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationFormLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormEan13Lbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormSku2Lbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormSkuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormSlotClassificationLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormSlotClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormStateLocationLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormStateLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsFormUomLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsFormUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsLpnLocationLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsLpnLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationsTab() As String
            Get
                Return ResourceManager.GetString("InventoryLocationsTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLocationTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLocationTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("InventoryLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("InventoryOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryOrderLbl() As String
            Get
                Return ResourceManager.GetString("InventoryOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryPackingFormLbl() As String
            Get
                Return ResourceManager.GetString("InventoryPackingFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryPackingFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventoryPackingFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventoryPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("InventoryPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuFormLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuLocationLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuPrintSkuLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuPrintSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuQtyAvailableLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuQtyAvailableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuQtyBookingLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuQtyBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuQtyItemBookingLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuQtyItemBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuQtyLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuQtyLpnBookingLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuQtyLpnBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuSlotClassificationLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuSlotClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuTitleLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InventorySkuTotalLbl() As String
            Get
                Return ResourceManager.GetString("InventorySkuTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LblFilterResults() As String
            Get
                Return ResourceManager.GetString("LblFilterResults", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmCityAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmCityLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmDepotAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmDepotAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmDepotLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmDepotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmExitBtn() As String
            Get
                Return ResourceManager.GetString("LoginFrmExitBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmLoginBtn() As String
            Get
                Return ResourceManager.GetString("LoginFrmLoginBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmOwnerAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmOwnerLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmPasswordAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmPasswordAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmPasswordLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmPasswordLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmPlantAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmPlantAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmPlantLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmPlantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmTitleLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmUsernameAlert() As String
            Get
                Return ResourceManager.GetString("LoginFrmUsernameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LoginFrmUsernameLbl() As String
            Get
                Return ResourceManager.GetString("LoginFrmUsernameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensFrmLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensProcessDateLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensProcessDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiCreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiDaysLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiDaysLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiLotLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiQtyPrLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiQtyPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiQtyScLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiQtyScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpiSerialLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpiSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclMaiTotalPrice() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclMaiTotalPrice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclMaiUnitPriceLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclMaiUnitPriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclRowNumberLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclRowNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclTitleLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclTotalLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclUomPrLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensRdclUomScLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensRdclUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnContensTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("LpnContensTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnItemsFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("LpnItemsFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsCretedByLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsCretedByLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsDateTrackingLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsDateTrackingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsDstLocationLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsDstLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsDstLpnLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsDstLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsItemDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsItemDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsItemSkuLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsItemSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsLineLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsLineLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsQtyLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsReasonLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsReasonLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsRefIdLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsRefIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsSrcLocationLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsSrcLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsSrcLpnLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsSrcLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsTitleLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LPNMaterialTransactionsUomLbl() As String
            Get
                Return ResourceManager.GetString("LPNMaterialTransactionsUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaiDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("MaiDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsEndDateLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsEndDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsFrmLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsLpnLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsReasonLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsReasonLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsRefIdLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsRefIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsSkuLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsStartDateLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsStartDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialTransactionsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("MaterialTransactionsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmCreateManifest() As String
            Get
                Return ResourceManager.GetString("MenuFrmCreateManifest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmCreateManifestSuccessfully() As String
            Get
                Return ResourceManager.GetString("MenuFrmCreateManifestSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmDepotLbl() As String
            Get
                Return ResourceManager.GetString("MenuFrmDepotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmLogoutBtn() As String
            Get
                Return ResourceManager.GetString("MenuFrmLogoutBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmOwnerLbl() As String
            Get
                Return ResourceManager.GetString("MenuFrmOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuFrmUserNameLbl() As String
            Get
                Return ResourceManager.GetString("MenuFrmUserNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessOolQtyBookedLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessOolQtyBookedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessOolQtyCollectedLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessOolQtyCollectedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessOolQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessOolQtyDeliveryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessOolQtyLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessOolQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessOolQtyPackedLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessOolQtyPackedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessQtyTskLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessQtyTskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCasesLbl() As String
            Get
                Return ResourceManager.GetString("PackingCasesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingDateCloseLpnLbl() As String
            Get
                Return ResourceManager.GetString("PackingDateCloseLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingInterfaceDateLbl() As String
            Get
                Return ResourceManager.GetString("PackingInterfaceDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("PackingInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("PackingLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("PackingOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrderLbl() As String
            Get
                Return ResourceManager.GetString("PackingOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingPackingSlipCreateDateLbl() As String
            Get
                Return ResourceManager.GetString("PackingPackingSlipCreateDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingPackingSlipDateLbl() As String
            Get
                Return ResourceManager.GetString("PackingPackingSlipDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingPacksinSlipLbl() As String
            Get
                Return ResourceManager.GetString("PackingPacksinSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("PackingPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtyLbl() As String
            Get
                Return ResourceManager.GetString("PackingQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSku2Lbl() As String
            Get
                Return ResourceManager.GetString("PackingSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSkuLbl() As String
            Get
                Return ResourceManager.GetString("PackingSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclDepotNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclOwnerNameLbl() As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOwnerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingUomLbl() As String
            Get
                Return ResourceManager.GetString("PackingUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingWeightLbl() As String
            Get
                Return ResourceManager.GetString("PackingWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingInboundQtuLbl() As String
            Get
                Return ResourceManager.GetString("PickingInboundQtuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("PickingRdclDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclSkuLbl() As String
            Get
                Return ResourceManager.GetString("PickingRdclSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclSkuLbl1() As String
            Get
                Return ResourceManager.GetString("PickingRdclSkuLbl1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingTotalLbl() As String
            Get
                Return ResourceManager.GetString("PickingTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormCaseLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormCaseLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormLinesLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormLinesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormOrderDataLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormOrderDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormOrderLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormProcessLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormProgressLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormProgressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormQtyRemainigLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormQtyRemainigLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormQtySelectedLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormQtySelectedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormQtyTotalLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormQtyTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormSkuLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormSubProcessLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormSubProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneTasksFormTotalLbl() As String
            Get
                Return ResourceManager.GetString("PickingZoneTasksFormTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsAllStatesbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsAllStatesbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsBLStatesLbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsBLStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsDLStatesLbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsDLStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsDOStatesLbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsDOStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsREStatesLbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsREStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RackPositionsRIStatesLbl() As String
            Get
                Return ResourceManager.GetString("RackPositionsRIStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportSimpleLb() As String
            Get
                Return ResourceManager.GetString("ReportSimpleLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportSimpleNoLb() As String
            Get
                Return ResourceManager.GetString("ReportSimpleNoLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportSimpleYesLb() As String
            Get
                Return ResourceManager.GetString("ReportSimpleYesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsuranceDateBeginLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsuranceDateBeginLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsuranceDateEndLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsuranceDateEndLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsuranceFrmLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsuranceFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsurancePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsurancePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsurancesTitleLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsurancesTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SummaryInsuranceTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("SummaryInsuranceTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexBalanceLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexBalanceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexChkDatesLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexChkDatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexClassificationLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexCreatedBeginLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexCreatedBeginLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexCreatedEndLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexCreatedEndLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexDateLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexDatesGrp() As String
            Get
                Return ResourceManager.GetString("TinKardexDatesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexInLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexInLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexOrderLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexOrderTypeLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexOrderTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexOutLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexOutLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexPackingSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexPackinSlipLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexPackinSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexPricetaxBalaceLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexPricetaxBalaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexReasonLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexReasonLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TinKardexSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexSkuLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinKardexTotalLbl() As String
            Get
                Return ResourceManager.GetString("TinKardexTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsCreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsExpiryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsField1ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField1ValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsField2ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField2ValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsField3ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField3ValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsField4ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField4ValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsField5ValueLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsField5ValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsLotLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsLpnLocationLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsLpnLotLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsLpnStateLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsLpnStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsQtyBookingLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsQtyBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsSerialLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsTabGeneralLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabGeneralLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsTabSpecsLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTabSpecsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsWeightLb() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsWeightLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinLpnItemsWeightLbl() As String
            Get
                Return ResourceManager.GetString("TinLpnItemsWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingNameFrm() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingOrderChkDatesLb() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingOrderChkDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingOrderCreatedBeginLb() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingOrderCreatedBeginLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingOrderCreatedEndLb() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingOrderCreatedEndLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingOrderDateLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingOrderDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingOrderGrpDatesLb() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingOrderGrpDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingPriceLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingPriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundOrdersBookingUomLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundOrdersBookingUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksCasesLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksCasesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksCityLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksCustomerLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksCustomerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksNameFrm() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksOutboundOrderLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksOutboundOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksProcessLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksQtyLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksTaskLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TinOutboundTaksTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinOutboundTaksTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyLanesNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsCharacteristicsGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCharacteristicsGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsColIValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColIValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsColPValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColPValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsColumnLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsContentsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsContentsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsDepthLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsHeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsPairOddLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPairOddLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsSelectGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsSelectGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyRackPositionsTab() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsNameLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarrierNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarrierNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCitiesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCityNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCityNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountryNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountryNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustmersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustmersFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerContactNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerContactNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerCountStoresLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerCountStoresLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCityLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemSpecsListValue() As String
            Get
                Return ResourceManager.GetString("TmtItemSpecsListValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemSpecsTextValue() As String
            Get
                Return ResourceManager.GetString("TmtItemSpecsTextValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTypeItemLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesAcValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesAcValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesInValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesInValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksActiveStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksActiveStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksAllStatesLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksAllStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksCanceledStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCanceledStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksChkDatesLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksChkDatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksCompleteStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksCreatedBeginLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCreatedBeginLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksCreatedEndLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCreatedEndLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksDatesGrp() As String
            Get
                Return ResourceManager.GetString("TmtTasksDatesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksPausedStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPausedStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksPendingStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPendingStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksUserLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksUserLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTasksWIPStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksWIPStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTypeRefOUBValue() As String
            Get
                Return ResourceManager.GetString("TmtTypeRefOUBValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTypeRefPROValue() As String
            Get
                Return ResourceManager.GetString("TmtTypeRefPROValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserTasksCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserTasksCreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserTasksTypeTaskLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserTasksTypeTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserTasksUserNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserTasksUserNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserTasksUserTaskStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserTasksUserTaskStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserTasksUserTotalLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserTasksUserTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersCreatedBeginLb() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCreatedBeginLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersCreatedEndLb() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCreatedEndLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersDatesLb() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersDocumentLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersDocumentLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersGrpDatesLb() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersGrpDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipNameLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPcoCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TobPcoCreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UserTasksByDatesFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("UserTasksByDatesFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UserTasksFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("UserTasksFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentResult() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentResult", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsBeginLb() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsBeginLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsCompareDateLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsCompareDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsCreatedForm() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsCreatedForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsDateCodeTypeDocumentLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsDateCodeTypeDocumentLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsDateFormatLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsDateFormatLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsDescriptionTypeLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsDescriptionTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsDocLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsDocLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsEndLb() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsEndLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsFileGrp() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsFileGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsFormLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsGenerateDocLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsGenerateDocLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsGrpDateLb() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsGrpDateLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsOrderLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsSearchAlertLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsSearchAlertLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsSelectFileAlertLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsSelectFileAlertLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsValueLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsValueNoLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsValueNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValidateDocumentsValueYesLbl() As String
            Get
                Return ResourceManager.GetString("ValidateDocumentsValueYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3ChkDatesLb() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3ChkDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3CodeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3CodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3CreatedBeginLb() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3CreatedBeginLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3CreatedEndLb() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3CreatedEndLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3CreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3CreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3DescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3DescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3GrpDatesLb() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3GrpDatesLb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3LpnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3LpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3NameFrm() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3NameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3QtyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3QtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3ReferenceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3ReferenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3Sku2Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3Sku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3SkuLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3SkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3TitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3TitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnBookingVo3TypeReferenceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnBookingVo3TypeReferenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2LpnsLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2LpnsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2MultireferenceLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2MultireferenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2NameFrm() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2NameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2PathMenuLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2PathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2QtyLpnItemLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2QtyLpnItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2QtyLpnsLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2QtyLpnsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2QtySkusLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2QtySkusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2RackPositionCodeLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2RackPositionCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2SectionLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2SectionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2SkusLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2SkusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2StateLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2StateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VlyRackPositionsVo2TitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VlyRackPositionsVo2TitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VmtTaskUserByDatesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VmtTaskUserByDatesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VmtTaskUserTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VmtTaskUserTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobIncompleteShimpmentsLbl() As String
            Get
                Return ResourceManager.GetString("VobIncompleteShimpmentsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobIncompleteShipmentsNameFrm() As String
            Get
                Return ResourceManager.GetString("VobIncompleteShipmentsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobIncompleteShipmentsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("VobIncompleteShipmentsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobIncompleteShipmentsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VobIncompleteShipmentsTitleQueryLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
