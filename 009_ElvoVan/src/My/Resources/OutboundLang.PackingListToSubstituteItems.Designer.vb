Namespace My.Resources

    Partial Friend Class OutboundLang

        Friend Shared ReadOnly Property PackingListRdclNote1Lbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclNote1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclNotesLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclNotesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclOrderIdLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclOrderTypeLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclOrderTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclOwnerNameLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclOwnerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclPslQtyPrLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclPslQtyPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclPslUomPrLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclPslUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclPurchaseOrderLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclReceivedLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclReceivedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclSku2Lbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclStoreAddressLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclStoreAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclStoreCityLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclStoreCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclStoreCodeLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclStoreCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclStoreNameLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclStoreNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingListRdclWeightLbl As String
            Get
                Return ResourceManager.GetString("PackingListRdclWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnDestinationLbl As String
            Get
                Return ResourceManager.GetString("PackingLpnDestinationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnDstCIAlert As String
            Get
                Return ResourceManager.GetString("PackingLpnDstCIAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnDstNotValidAlert As String
            Get
                Return ResourceManager.GetString("PackingLpnDstNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnInterfaceAlert As String
            Get
                Return ResourceManager.GetString("PackingLpnInterfaceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnsCodeAlert As String
            Get
                Return ResourceManager.GetString("PackingLpnsCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingLpnTypeAlert As String
            Get
                Return ResourceManager.GetString("PackingLpnTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingMsgBoxConfirm1Alert As String
            Get
                Return ResourceManager.GetString("PackingMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingMsgBoxConfirm2Alert As String
            Get
                Return ResourceManager.GetString("PackingMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingMsgBoxConfirmAlert As String
            Get
                Return ResourceManager.GetString("PackingMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingMsgBoxNotValidAlert As String
            Get
                Return ResourceManager.GetString("PackingMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrdersOutboundOrdersNotValidAlert As String
            Get
                Return ResourceManager.GetString("PackingOrdersOutboundOrdersNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrdersOutboundOrdersStateAlert As String
            Get
                Return ResourceManager.GetString("PackingOrdersOutboundOrdersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrdersProcessAlert As String
            Get
                Return ResourceManager.GetString("PackingOrdersProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOrdersProcessNotExitsAlert As String
            Get
                Return ResourceManager.GetString("PackingOrdersProcessNotExitsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOutboundOrderAlert As String
            Get
                Return ResourceManager.GetString("PackingOutboundOrderAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOutboundOrderNotValidAlert As String
            Get
                Return ResourceManager.GetString("PackingOutboundOrderNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingOutboundOrderSourceGrp As String
            Get
                Return ResourceManager.GetString("PackingOutboundOrderSourceGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtyAvailableSrcLbl As String
            Get
                Return ResourceManager.GetString("PackingQtyAvailableSrcLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtyPrLbl As String
            Get
                Return ResourceManager.GetString("PackingQtyPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtyScLbl As String
            Get
                Return ResourceManager.GetString("PackingQtyScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtySrcAlert As String
            Get
                Return ResourceManager.GetString("PackingQtySrcAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtySrcLbl As String
            Get
                Return ResourceManager.GetString("PackingQtySrcLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingQtySrcNotValidAlert As String
            Get
                Return ResourceManager.GetString("PackingQtySrcNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipLeaderLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipLeaderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclCasesNumberLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCasesNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclCheckInLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCheckInLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclCheckOutLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCheckOutLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclCustomerUidLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclCustomerUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclDepotNameLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclDepotNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclIssuerLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclIssuerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclItemDescriptionLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclItemDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclItemSkuLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclItemSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclLpnLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclNotesLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclNotesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclOrderIdLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclOrderTypeLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOrderTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclOwnerNameLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclOwnerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipDateLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipDispatcherLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipDispatcherLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipIdLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipNote1Lbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipNote1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipReceivedLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipReceivedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPackingSlipSku2Lbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPackingSlipSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPlateLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPlateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPlatformLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPlatformLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPslQtyPrLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslQtyPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPslQtyScLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslQtyScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPslUomPrLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPslUomScLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPslUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclPurchaseOrderLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclReceiverLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclReceiverLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclStoreAddressLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclStoreAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclStoreCityLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclStoreCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclStoreCodeLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclStoreCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclStoreNameLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclStoreNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclTruckerLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclTruckerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingSlipRdclWeightLbl As String
            Get
                Return ResourceManager.GetString("PackingSlipRdclWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingTitleCreateLbl As String
            Get
                Return ResourceManager.GetString("PackingTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingTitleEditLbl As String
            Get
                Return ResourceManager.GetString("PackingTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingUomPrLbl As String
            Get
                Return ResourceManager.GetString("PackingUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PackingUomScLbl As String
            Get
                Return ResourceManager.GetString("PackingUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingField1Lbl As String
            Get
                Return ResourceManager.GetString("PickingField1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingField2Lbl As String
            Get
                Return ResourceManager.GetString("PickingField2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingField3Lbl As String
            Get
                Return ResourceManager.GetString("PickingField3Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingField4Lbl As String
            Get
                Return ResourceManager.GetString("PickingField4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingField5Lbl As String
            Get
                Return ResourceManager.GetString("PickingField5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingInboundQtuLbl As String
            Get
                Return ResourceManager.GetString("PickingInboundQtuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclContainerLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclContainerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclDescriptionLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclLocationLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclLPNLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclLPNLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclPickingTaskLinesIdLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclPickingTaskLinesIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclProcessIdLblLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclProcessIdLblLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclQtyLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclQtySelectedLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclQtySelectedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclSkuLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingRdclUsrNameLblLblLbl As String
            Get
                Return ResourceManager.GetString("PickingRdclUsrNameLblLblLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingTaskReaderValidatingFormTitleLbl As String
            Get
                Return ResourceManager.GetString("PickingTaskReaderValidatingFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingTotalGroupLbl As String
            Get
                Return ResourceManager.GetString("PickingTotalGroupLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingTotalLbl As String
            Get
                Return ResourceManager.GetString("PickingTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneLinesQtyLbl As String
            Get
                Return ResourceManager.GetString("PickingZoneLinesQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneLinesQtyPalletizedLbl As String
            Get
                Return ResourceManager.GetString("PickingZoneLinesQtyPalletizedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PickingZoneLinesQtyPickedLbl As String
            Get
                Return ResourceManager.GetString("PickingZoneLinesQtyPickedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderDeliveryPlaceLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderDeliveryPlaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderDescriptionSkuLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderDescriptionSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderFrmLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderNoteLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderNoteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderOrderDateLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderOrderDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderOrderIdLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderOrderLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderOrderTypeLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderOrderTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderPathMenuLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderPriceLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderPriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderPriceTaxLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderPriceTaxLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderPurchaseOrderLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderQtyLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderQtyPackedLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderQtyPackedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderServiceDateLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderServiceDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderSkuLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderStateLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderTaxesLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderTaxesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundOrderTotalLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundOrderTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintOutboundProcessTitleLbl As String
            Get
                Return ResourceManager.GetString("PrintOutboundProcessTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPackingSlipOutboundFrmLbl As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipOutboundFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPackingSlipOutboundPathMenuLbl As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipOutboundPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPackingSlipOutboundTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("PrintPackingSlipOutboundTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPalletCompletePathMenuLbl As String
            Get
                Return ResourceManager.GetString("PrintPalletCompletePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPalletTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("PrintPalletTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPckingTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("PrintPckingTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPickingBySkuTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("PrintPickingBySkuTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPickingTaskLinesPathMenuLbl As String
            Get
                Return ResourceManager.GetString("PrintPickingTaskLinesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintPlanningOrdersFrmLbl As String
            Get
                Return ResourceManager.GetString("PrintPlanningOrdersFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProcessOrdersLbl As String
            Get
                Return ResourceManager.GetString("ProcessOrdersLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProcessOrdersPathMenuLbl As String
            Get
                Return ResourceManager.GetString("ProcessOrdersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProductBaseGrp As String
            Get
                Return ResourceManager.GetString("ProductBaseGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PslCreatedDate As String
            Get
                Return ResourceManager.GetString("PslCreatedDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PslExpiryDate As String
            Get
                Return ResourceManager.GetString("PslExpiryDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QtyPackingLbl As String
            Get
                Return ResourceManager.GetString("QtyPackingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QtyPreparedLbl As String
            Get
                Return ResourceManager.GetString("QtyPreparedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QtyRequestLbl As String
            Get
                Return ResourceManager.GetString("QtyRequestLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessCodeLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessProgressLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessProgressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessQtyLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessQtySelectedLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessQtySelectedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessTaskIdLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessTaskIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessTaskTypeLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessTaskTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTaskInProcessUserNameLbl As String
            Get
                Return ResourceManager.GetString("QueryTaskInProcessUserNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobOutboundTaskLpnAssociatesLbl As String
            Get
                Return ResourceManager.GetString("QueryTobOutboundTaskLpnAssociatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingConfirmacionDespacho As String
            Get
                Return ResourceManager.GetString("QueryTobPackingConfirmacionDespacho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingLinesFormPathMenuLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingLinesFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingLinesFormTitleLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingLinesFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipAddBtn As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipAddBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipAddManyBtn As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipAddManyBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipFrmLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipIssuerLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipIssuerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipNoSerialPrintPslBtn As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipNoSerialPrintPslBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipOrderIdLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipOrderIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipOrderLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipOrderTypeLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipOrderTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPackingSlipDateLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPackingSlipDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPackingSlipIdLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPackingSlipIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPathMenuLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPrintLabels As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPrintLabels", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPrintPslBtn As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPrintPslBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipPurchaseOrderLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipreceiverLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipreceiverLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipSentLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipSentLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipStateLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipTitleQueryLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingSlipViewOrderBtn As String
            Get
                Return ResourceManager.GetString("QueryTobPackingSlipViewOrderBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPackingTaskLinesFormDeleteTls As String
            Get
                Return ResourceManager.GetString("QueryTobPackingTaskLinesFormDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormDeleteTls As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormLpnCodeLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormLpnCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormPathMenuLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormSkuLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormTitleLbl As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesFormViewCasesTls As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesFormViewCasesTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QueryTobPickingTaskLinesManyDeleteTls As String
            Get
                Return ResourceManager.GetString("QueryTobPickingTaskLinesManyDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReleaseOrderBookinngLbl As String
            Get
                Return ResourceManager.GetString("ReleaseOrderBookinngLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReleaseOrderBookinngLblConfirmAlert As String
            Get
                Return ResourceManager.GetString("ReleaseOrderBookinngLblConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReleaseOrderBookinngLblMsgBoxConfirmCancelAlert As String
            Get
                Return ResourceManager.GetString("ReleaseOrderBookinngLblMsgBoxConfirmCancelAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectOrderByFileNumLbl As String
            Get
                Return ResourceManager.GetString("SelectOrderByFileNumLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property String1 As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SubstituteItemsFindFrm As String
            Get
                Return ResourceManager.GetString("SubstituteItemsFindFrm", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
