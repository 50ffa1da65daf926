Namespace My.Resources

    Partial Friend Class OutboundLang

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOrderDateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOrderDateNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOrderEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOrderEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOutboundTypeEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOutboundTypeEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOutboundTypeNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOutboundTypeNotExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceQtyAddressEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceQtyAddressEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceQtyNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceQtyNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceSkuAddressEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceSkuAddressEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceSkuNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceSkuNotExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceStoreAddressEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceStoreAddressEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceStoreEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceStoreEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceStoreNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceStoreNotExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceUomEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceUomEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceUomNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceUomNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceValueNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceValueNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersItemQtyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersItemQtyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLblDocument2() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLblDocument2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLblInvoice() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLblInvoice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLblTrackingNumber() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLblTrackingNumber", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLimitedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLimitedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLinesLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLinesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersLinesSubstituteLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersLinesSubstituteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsg1Alert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsg1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmCancelAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmCancelAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmEnabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmEnabledOrdersAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmEnabledOrdersAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmUnfilledAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmUnfilledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxConfirmUnfilledOrdersAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxConfirmUnfilledOrdersAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxInterfaceAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxInterfaceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersNoteLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersNoteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOnlyCopyLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOnlyCopyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOrderAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOrderAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOrderDateAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOrderDateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOrderDateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOrderDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOutboundTypeAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOutboundTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersOutboundTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersOutboundTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityChangeAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityMsgLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityMsgLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityOmitAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPriorityTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPriorityTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersPzStateTasksLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersPzStateTasksLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersRepeatItemAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersRepeatItemAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersResultDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersResultDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersSendDateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersSendDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersSendLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersSendLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersServiceDateAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersServiceDateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersServiceDateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersServiceDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersServiceDateMaxLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersServiceDateMaxLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersServiceDateMinLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersServiceDateMinLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStatusLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStatusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStore2AddressLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStore2AddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStore2CityLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStore2CityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStore2Grp() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStore2Grp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStore2Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStore2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStore2PhoneLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStore2PhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreAddressLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreCityLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreCityNameLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreCityNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreGrp() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStoreLblCode() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStoreLblCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersStorePhoneLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersStorePhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersTabInfo() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersTabInfo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersTrackingNumber() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersTrackingNumber", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersUnfilledChangeAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersUnfilledChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersUnfilledLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersUnfilledLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersUnfilledOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersUnfilledOmitAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersVolumenUomAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersVolumenUomAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrdersWeightUomAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersWeightUomAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundOrderValueLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundProcessStatusLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundProcessStatusLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundProgressLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundProgressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTaskProgressLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTaskProgressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTasksFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTasksFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTasksOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTasksOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTasksPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTasksPackingSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTasksPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTasksPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobOutboundTasksTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundTasksTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingCaseTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingCaseTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingLinesDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("TobPackingLinesDeleteConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesCaseLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesCaseLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesDepthLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesFrm() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesHeightLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesSelectAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesSelectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesSelectPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesSelectPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesSelectTitleLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesSelectTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesUomLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesWeightLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderLinesWidthLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderLinesWidthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCasesAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCasesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseTypeCreateLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseTypeCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseTypeEditLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseTypeEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseWeightAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseWeightAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseWeightConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseWeightConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseWeightDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseWeightDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCaseWeightLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCaseWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersCreatePackingTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersCreatePackingTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr_01Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr_01Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr101Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr101Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr102Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr102Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr103Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr103Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr104Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr104Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr105Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr105Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr106Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr106Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr107Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr107Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr108Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr108Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErr109Alert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErr109Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersErrorDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersErrorDoItAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersLpnDestinationGrp() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersLpnDestinationGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersLpnLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersLpnLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrderAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrderAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrderNotEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrderNotEnabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrdersCustomerOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrdersCustomerOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrdersIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrdersPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrdersPurchaseOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersOutboundOrderStateAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersOutboundOrderStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersSelectCasePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersSelectCasePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersSelectWeightPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersSelectWeightPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrdersUomsAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingOrdersUomsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingOrderUomLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingOrderUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipCasesLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipCasesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipMsgBoxInterfaceAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipMsgBoxInterfaceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipProcessIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipProcessIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipReciverLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipReciverLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipResultDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipResultDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipTlsClosePackinSlipLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipTlsClosePackinSlipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipTlsSendInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipTlsSendInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingSlipWeoghtLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingSlipWeoghtLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingTasksFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingTasksFrmLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingTasksPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingTasksPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingTasksTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobPackingTasksTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingZoneEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingZoneEnabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingZoneLinesAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingZoneLinesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingZoneOneLineAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingZoneOneLineAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackingZoneStateAlert() As String
            Get
                Return ResourceManager.GetString("TobPackingZoneStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackinOrdersProcessIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPackinOrdersProcessIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPackinOrdersProcessRootIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPackinOrdersProcessRootIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPcikingZoneMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPcikingZoneMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPickingProcessEndedProcessAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingProcessEndedProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TobPickingProcessEndedProcessSuccess() As String
            Get
                Return ResourceManager.GetString("TobPickingProcessEndedProcessSuccess", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
