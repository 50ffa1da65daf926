Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Class OutboundLang

        Friend Shared ReadOnly Property CreateBookingEspecProcessGrpLpns() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessGrpLpns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessGrpRcp() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessGrpRcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessNotBookingLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessNotBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessTitleLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecProcessValueLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateBookingEspecStateLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecHeightCodeLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecHeightCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecLaneCodeLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecLaneCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecLaneDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecLaneDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecLpnStateLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecLpnStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecProcessAlert() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecProcessConfirm() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecProcessConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecQtyLpns() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecQtyLpns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecRcpCodeLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecRcpCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedBookingEspecRcpStateLbl() As String
            Get
                Return ResourceManager.GetString("CreatedBookingEspecRcpStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderCreated() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderCreated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderDeleted() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderDeleted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderDeletedAlert() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderDeleteTls() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderFilterByBookingTls() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderFilterByBookingTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderFrmLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineAttCriteriaLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineAttCriteriaLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineBookingQtyLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineBookingQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineFrmLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineGeneralBookingTitleLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineGeneralBookingTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineHeaderGroupGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineItemBkAvailableLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineItemBkAvailableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineItemBkReservedLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineItemBkReservedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineItemLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineLpnsAvailablesLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineLpnsAvailablesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineLpnsSelectedLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineLpnsSelectedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineOrderQtyLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineOrderQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLinePendingQtyLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLinePendingQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderLineSpecificBookingTitleLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderLineSpecificBookingTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderManualTls() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderManualTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderMsgBoxConfirmCreateAlert() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderMsgBoxConfirmCreateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderMsgBoxConfirmDeleteAlert() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderMsgBoxConfirmDeleteAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderNewTls() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderNotFoundOrderAlert() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderNotFoundOrderAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderRefreshTls() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderRefreshTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingOrderTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingOrderTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditBookingStateAlert() As String
            Get
                Return ResourceManager.GetString("CreateEditBookingStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditTobProcessOrdersEstrategySaveButton() As String
            Get
                Return ResourceManager.GetString("CreateEditTobProcessOrdersEstrategySaveButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditTobProcessOrdersEstrategyTextLabel() As String
            Get
                Return ResourceManager.GetString("CreateEditTobProcessOrdersEstrategyTextLabel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateEditTobProcessOrdersEstrategyTitleLabel() As String
            Get
                Return ResourceManager.GetString("CreateEditTobProcessOrdersEstrategyTitleLabel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateManyPackingSlipsFormLbl() As String
            Get
                Return ResourceManager.GetString("CreateManyPackingSlipsFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreateManyPackingSlipsFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("CreateManyPackingSlipsFormTitleLbl", resourceCulture)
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

        Friend Shared ReadOnly Property DdlFirstValueId() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DdlFirstValueName() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclAuxiliarSignatureLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclAuxiliarSignatureLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclCopyrightLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclCopyrightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclLiderSignatureProcessLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclLiderSignatureProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclPageNumberLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclPageNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessDateLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclProcessTimeLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclProcessTimeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclSignatureCarrierLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclSignatureCarrierLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultRdclTotalGroupLbl() As String
            Get
                Return ResourceManager.GetString("DefaultRdclTotalGroupLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DispatchReportOutboundPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("DispatchReportOutboundPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FindSubstituteItemsEmptySelectAlert() As String
            Get
                Return ResourceManager.GetString("FindSubstituteItemsEmptySelectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FindSubstituteItemsQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("FindSubstituteItemsQtyNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FindTobPackingSlipFrmLbl() As String
            Get
                Return ResourceManager.GetString("FindTobPackingSlipFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FindTobPackingSlipPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("FindTobPackingSlipPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FindTobPackingSlipTitleLbl() As String
            Get
                Return ResourceManager.GetString("FindTobPackingSlipTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FinLpnsCodeLbl() As String
            Get
                Return ResourceManager.GetString("FinLpnsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FinLpnsInterfaceLpns() As String
            Get
                Return ResourceManager.GetString("FinLpnsInterfaceLpns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FinLpnsLocationLbl() As String
            Get
                Return ResourceManager.GetString("FinLpnsLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FinLpnsStateLbl() As String
            Get
                Return ResourceManager.GetString("FinLpnsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FinSubstituteItemsProductBaseGrp() As String
            Get
                Return ResourceManager.GetString("FinSubstituteItemsProductBaseGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GrpLpnDestination() As String
            Get
                Return ResourceManager.GetString("GrpLpnDestination", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InboundProcessOrders() As String
            Get
                Return ResourceManager.GetString("InboundProcessOrders", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemToListLbl() As String
            Get
                Return ResourceManager.GetString("ItemToListLbl", resourceCulture)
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

        Friend Shared ReadOnly Property LpnAssociatesLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesLpnStateLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesLpnStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesOrderLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesOutorderIdLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesOutorderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesPackingSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesTitleLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LpnAssociatesTotalLbl() As String
            Get
                Return ResourceManager.GetString("LpnAssociatesTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessQtyTasksLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessQtyTasksLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessStatusLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessStatusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessTaskTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessTerminalNameLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessTerminalNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessUesrDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessUesrDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcessUserLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcessUserLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManageTaskByProcesTypeTerminalLbl() As String
            Get
                Return ResourceManager.GetString("ManageTaskByProcesTypeTerminalLbl", resourceCulture)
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

        Friend Shared ReadOnly Property OrderPickingCreateRePickTaskCreate() As String
            Get
                Return ResourceManager.GetString("OrderPickingCreateRePickTaskCreate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingCreateRePickTaskTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingCreateRePickTaskTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingCustomerLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingCustomerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingCustomerOrderLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingCustomerOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingDeleteProcessTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingDeleteProcessTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingIdLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingMsgBoxConfirmCreateProcessAlert() As String
            Get
                Return ResourceManager.GetString("OrderPickingMsgBoxConfirmCreateProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingMsgBoxConfirmCreateRePickTaskAlert() As String
            Get
                Return ResourceManager.GetString("OrderPickingMsgBoxConfirmCreateRePickTaskAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingMsgBoxConfirmDeleteProcessAlert() As String
            Get
                Return ResourceManager.GetString("OrderPickingMsgBoxConfirmDeleteProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingOrderProcessCreate() As String
            Get
                Return ResourceManager.GetString("OrderPickingOrderProcessCreate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingOrderProcessDeleted() As String
            Get
                Return ResourceManager.GetString("OrderPickingOrderProcessDeleted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingOrderStatusLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingOrderStatusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingOutboundProcessItemTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingOutboundProcessItemTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingOutboundProcessTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingOutboundProcessTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPalletCompleteOrdersTitleTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPalletCompleteOrdersTitleTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPickingOrdersTitleTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPickingOrdersTitleTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPrintByLineTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPrintByLineTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPrintBySkuTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPrintBySkuTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPrintOpchTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPrintOpchTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingPrintOpkTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingPrintOpkTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingRefreshTls() As String
            Get
                Return ResourceManager.GetString("OrderPickingRefreshTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderPickingTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("OrderPickingTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrdersLinesGrp() As String
            Get
                Return ResourceManager.GetString("OrdersLinesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundDispatchValidatingFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("OutboundDispatchValidatingFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry4Lbl() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry4MaquilaLbl() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry4MaquilaLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry4MaquilaPathMenuLbls() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry4MaquilaPathMenuLbls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry4PathMenuLbls() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry4PathMenuLbls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry5Lbl() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundOrderLinesVolumetry5PathMenuLbls() As String
            Get
                Return ResourceManager.GetString("OutboundOrderLinesVolumetry5PathMenuLbls", resourceCulture)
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

        Friend Shared ReadOnly Property OutboundProcessPzlQtyLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessPzlQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessQtyTskLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessQtyTskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundProcessTplQtyLbl() As String
            Get
                Return ResourceManager.GetString("OutboundProcessTplQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutboundReaderPackingSlipValidatingForm() As String
            Get
                Return ResourceManager.GetString("OutboundReaderPackingSlipValidatingForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingActionDstGrp() As String
            Get
                Return ResourceManager.GetString("PackingActionDstGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingActionsGrp() As String
            Get
                Return ResourceManager.GetString("PackingActionsGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingActionSrcGrp() As String
            Get
                Return ResourceManager.GetString("PackingActionSrcGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCasesAlert() As String
            Get
                Return ResourceManager.GetString("PackingCasesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeDstAlert() As String
            Get
                Return ResourceManager.GetString("PackingCodeDstAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeDstLbl() As String
            Get
                Return ResourceManager.GetString("PackingCodeDstLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeDstNotValidAlert() As String
            Get
                Return ResourceManager.GetString("PackingCodeDstNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeSource2Alert() As String
            Get
                Return ResourceManager.GetString("PackingCodeSource2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeSrcAlert() As String
            Get
                Return ResourceManager.GetString("PackingCodeSrcAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCodeSrcLbl() As String
            Get
                Return ResourceManager.GetString("PackingCodeSrcLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingCreatedAlert() As String
            Get
                Return ResourceManager.GetString("PackingCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingEditedAlert() As String
            Get
                Return ResourceManager.GetString("PackingEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLinesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("PackingLinesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLinesLpnCodeLbl() As String
            Get
                Return ResourceManager.GetString("PackingLinesLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLinesSkuLbl() As String
            Get
                Return ResourceManager.GetString("PackingLinesSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclCasesNumberLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclCasesNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclCustomerUidLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclCustomerUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclDateLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclDepotNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclDispatcherLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclDispatcherLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclItemDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclItemDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclItemSkuLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclItemSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclLineLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclLineLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclLpnLbl() As String
            Get
                Return ResourceManager.GetString("PackingListRdclLpnLbl", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
