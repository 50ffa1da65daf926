Namespace My.Resources

    Partial Friend Class OutboundLang

        Friend Shared ReadOnly Property TobProcessOrdersTotalDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTotalDisabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdersTotalEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTotalEnabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdersTotalSkippedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTotalSkippedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdersTotalTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTotalTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdersUserSelectedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersUserSelectedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdersViewTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersViewTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessOrdesStatesLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdesStatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessPickingZoneConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessPickingZoneConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessPickingZoneDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessPickingZoneDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessPickingZoneOneOutorderConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessPickingZoneOneOutorderConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobProcessPickingZoneOneOutOrderDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessPickingZoneOneOutOrderDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPutboundOrderDetailLbl() As String
            Get
                Return ResourceManager.GetString("TobPutboundOrderDetailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCasesLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCasesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsCityAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsCityDstAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsCityDstAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCityLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsContentAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsContentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsContentLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsContentLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsContentTypeAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsContentTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsContentTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsContentTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCostLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCostLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCreateWsAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCreateWsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsCustomerAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsCustomerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCustomerDivLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCustomerDivLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCustomerLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCustomerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsCustomerUidAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsCustomerUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsCustomerUidLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsCustomerUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsDeliveryGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsDeliveryGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsExportMessage() As String
            Get
                Return ResourceManager.GetString("TobWayBillsExportMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsFromGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsFromGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsIdLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesDepthLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesHeightLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesLpnLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesVolumeLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesVolumeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesWeightLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsLinesWidthLbl() As String
            Get
                Return ResourceManager.GetString("TobWaybillsLinesWidthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsMsgBoxSendAlert() As String
            Get
                Return ResourceManager.GetString("TobWayBillsMsgBoxSendAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsNotesLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsNotesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsOwnerAddressAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsOwnerAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsOwnerAddressLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsOwnerAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsOwnerDivLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsOwnerDivLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsOwnerPhoneLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsOwnerPhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsOwnerUidAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsOwnerUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsOwnerUidLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsOwnerUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingOrderAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingOrderAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingSlipAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingSlipAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPackingSlipGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPackingSlipGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPackingSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingSlipNotExitsAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingSlipNotExitsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingSlipNotValidAlertString1() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingSlipNotValidAlertString1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingSlipStateAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingSlipStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPackingSlipWaybillsAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPackingSlipWaybillsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPayTypeAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPayTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPayTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPayTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPlantGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPlantGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPlantLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPlantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsPlateAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsPlateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsPslCounterLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsPslCounterLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsReferenceLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsReferenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsSerialAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsSerialAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsSerialLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsStoreAddresLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsStoreAddresLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsStoreAddressAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsStoreAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsStoreAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsStoreAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWaybillsStoreCostAlert() As String
            Get
                Return ResourceManager.GetString("TobWaybillsStoreCostAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsStoreGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsStoreGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsStoreLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsStoreLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsStorePhoneLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsStorePhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsToGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsToGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsTrafficControlGrp() As String
            Get
                Return ResourceManager.GetString("TobWayBillsTrafficControlGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobWayBillsWeightLbl() As String
            Get
                Return ResourceManager.GetString("TobWayBillsWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToPickingTaskMergeDoItAlert() As String
            Get
                Return ResourceManager.GetString("ToPickingTaskMergeDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToPickingTaskMergeMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("ToPickingTaskMergeMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToPickingTaskMergeSkipedAlert() As String
            Get
                Return ResourceManager.GetString("ToPickingTaskMergeSkipedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToPickingTaskSplitDoItAlert() As String
            Get
                Return ResourceManager.GetString("ToPickingTaskSplitDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToPickingTaskSplitMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("ToPickingTaskSplitMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToWayBillsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("ToWayBillsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersNameLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TskEnabledDateLbl() As String
            Get
                Return ResourceManager.GetString("TskEnabledDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TskIdLbl() As String
            Get
                Return ResourceManager.GetString("TskIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TskNameLbl() As String
            Get
                Return ResourceManager.GetString("TskNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TskStateLbl() As String
            Get
                Return ResourceManager.GetString("TskStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinDetailItemsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinDetailItemsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinDetailLpnsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("VinDetailLpnsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinListViewLpnsNothingLbl() As String
            Get
                Return ResourceManager.GetString("VinListViewLpnsNothingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1CodeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ColumnPropertyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ColumnPropertyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ColumnValueLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ColumnValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ConvFactorLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ConvFactorLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1CreatedByLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedByLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1CreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1CreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1CreatedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1DescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1DetailItemPathLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DetailItemPathLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1DetailLpnPathLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1DetailLpnPathLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1Ean13Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Ean13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1Ean14Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Ean14Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ExpiryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel1Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel2Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel3Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel3Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel4Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1FieldLabel5Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1FieldLabel5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1Frm() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Frm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1GrpGeneralLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpGeneralLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1GrpInventoryLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpInventoryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1GrpItemLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1GrpSpecifyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1GrpSpecifyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1InterfaceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1InterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1IttDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1IttDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1LocationStateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LocationStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1LotLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1LPNLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LPNLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1LpnLocationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1LpnLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ModifiedByLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ModifiedByLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1ModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1ModifiedOnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1PackagingLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1PackagingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1PriceLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1PriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1QtyAvailableLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyAvailableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1QtyAvailbaleLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyAvailbaleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1QtyBookingLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyBookingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1QtyLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1QtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1SerialLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1Sku2Lbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1Sku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1SkuLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1SlottinClasificationLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1SlottinClasificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1StateLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1StateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1TypeLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1TypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1UomDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1UomDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1UomSecDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1UomSecDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinLpnsVo1WeightLbl() As String
            Get
                Return ResourceManager.GetString("VinLpnsVo1WeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobPickingTaskLinesLpnsPrintPslBtn() As String
            Get
                Return ResourceManager.GetString("VobPickingTaskLinesLpnsPrintPslBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VobProcessReplenishTitleLbl() As String
            Get
                Return ResourceManager.GetString("VobProcessReplenishTitleLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
