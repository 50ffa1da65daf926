Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class OutboundLang
        
        Friend Shared ReadOnly Property TmtInterfaceWaitEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitEndProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsEan13Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsFindFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4EventLogGpb() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4EventLogGpb", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4ProccessedRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4ProccessedRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4RightRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4RightRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4SelectedRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4SelectedRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterface4WrongRegisterLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterface4WrongRegisterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsInterfaceNextBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNextBtn", resourceCulture)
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
        
        Friend Shared ReadOnly Property TmtItemsQtyLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSku2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsTypeItemLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsUomPrLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtItemsVo1RangeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVo1RangeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtLpnsStatesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtLpnsStatesDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceBookAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceBookAlertBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceFileNoExitsAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceFileNoExitsAlertBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceNotValidBtn() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceNotValidBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceOfLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceOfLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOutboundOrdersInterfaceSheetAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtOutboundOrdersInterfaceSheetAlertBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtOwnerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtQualityStatesGenerateMessage() As String
            Get
                Return ResourceManager.GetString("TmtQualityStatesGenerateMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFileFrm() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFileFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFileGrpSelectFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFileGrpSelectFileLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFileGrpSelectSheetLbl() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFileGrpSelectSheetLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFileInfoFilesLbl() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFileInfoFilesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFilePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFilePathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtSelectOrderByFileTitleLbl() As String
            Get
                Return ResourceManager.GetString("TmtSelectOrderByFileTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesAcValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesAcValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesCeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesCeValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesCoValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesCoValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesInValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesInValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesPeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesPeValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtStateTypesTrValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesTrValue", resourceCulture)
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
        
        Friend Shared ReadOnly Property TmtTasksCancelAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCanceledStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCanceledStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCancelLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCancelSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksCancelSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksCompleteSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksCompleteSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksConfirmacionDespachoConfirmacion() As String
            Get
                Return ResourceManager.GetString("TmtTasksConfirmacionDespachoConfirmacion", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksConfirmacionDespachoConfirmado() As String
            Get
                Return ResourceManager.GetString("TmtTasksConfirmacionDespachoConfirmado", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksConfirmLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksConfirmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksElapsedTimeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksElapsedTimeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnableAlert() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnableAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnabledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksEnableSuccess() As String
            Get
                Return ResourceManager.GetString("TmtTasksEnableSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksNameLbl", resourceCulture)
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
        
        Friend Shared ReadOnly Property TmtTasksPrintLabel() As String
            Get
                Return ResourceManager.GetString("TmtTasksPrintLabel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityDecrementLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityDecrementLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityIncrementLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityIncrementLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPriorityLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPriorityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksPrioritySetUpLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksPrioritySetUpLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTasksStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTasksStateLbl", resourceCulture)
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
        
        Friend Shared ReadOnly Property TmtTaskTypesCILbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesCILbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesIBLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesIBLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesOBLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesOBLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPALbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPALbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPCLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPCLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPKLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPKLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPWLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPWLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesPZLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesPZLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesRLLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesRLLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesRPLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesRPLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesTRLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesTRLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTaskTypesWILbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesWILbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlPlateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTrafficControlStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckerNameGrp() As String
            Get
                Return ResourceManager.GetString("TmtTruckerNameGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckerNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TmtTruckersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersUidLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobBookingOrderDgvNumberError() As String
            Get
                Return ResourceManager.GetString("TobBookingOrderDgvNumberError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobBookingOrderLinePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobBookingOrderLinePathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobBookingOrdersIdAlert() As String
            Get
                Return ResourceManager.GetString("TobBookingOrdersIdAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobBookingOrdersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobBookingOrdersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobCaseSelectPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobCaseSelectPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobCreateProcessLocationNotSelectedMessage() As String
            Get
                Return ResourceManager.GetString("TobCreateProcessLocationNotSelectedMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobCreateProcessOrdersLocationForm() As String
            Get
                Return ResourceManager.GetString("TobCreateProcessOrdersLocationForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobCreateProcessOrdersLocationTypeForm() As String
            Get
                Return ResourceManager.GetString("TobCreateProcessOrdersLocationTypeForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrderPlanningMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobOrderPlanningMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrderPlanningMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobOrderPlanningMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrderPlanningNameCreateFrm() As String
            Get
                Return ResourceManager.GetString("TobOrderPlanningNameCreateFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrderPlanningNameUpdateFrm() As String
            Get
                Return ResourceManager.GetString("TobOrderPlanningNameUpdateFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersCaseTypeSelectLbl() As String
            Get
                Return ResourceManager.GetString("TobOrdersCaseTypeSelectLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningCreateConfirm() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningCreateConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningCreateMessage() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningCreateMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningNameFrm() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningUpdateConfirm() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningUpdateConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningUpdateMessage() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningUpdateMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningValidateName() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningValidateName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOrdersPlanningValidateType() As String
            Get
                Return ResourceManager.GetString("TobOrdersPlanningValidateType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundAddOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundAddOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundBookingProcessIdLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundBookingProcessIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundDgvNumberError() As String
            Get
                Return ResourceManager.GetString("TobOutboundDgvNumberError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundDgvNumberPositiveError() As String
            Get
                Return ResourceManager.GetString("TobOutboundDgvNumberPositiveError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundMsgBoxCopiedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundMsgBoxCopiedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundMsgBoxCopiedFailAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundMsgBoxCopiedFailAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_IOL_CREATED_DATE_Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_IOL_CREATED_DATE_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_IOL_EXPIRY_DATE_Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_IOL_EXPIRY_DATE_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_IOL_LOT_Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_IOL_LOT_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_IOL_SERIAL_Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_IOL_SERIAL_Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_QtyAllocatedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_QtyAllocatedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_QtyBookedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_QtyBookedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_QtyCollectedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_QtyCollectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_QtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_QtyDeliveryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLines_QtyPackedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLines_QtyPackedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesBookingQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesBookingQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesEnabledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesInboundLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesInboundLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesPriceLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesPriceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesPriceTaxeLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesPriceTaxeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesPriceTaxLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesPriceTaxLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyBookerLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyBookerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyCollectedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyCollectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyDeliveryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesQtyPackedLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesQtyPackedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesTaxesLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesTaxesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesUomLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesUomLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderLinesValueLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderLinesValueLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderReferenceLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderReferenceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrderRowSelected() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrderRowSelected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersAddresStoreLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersAddresStoreLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersChangePriorityAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersChangePriorityAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCityStoreLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCityStoreLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersConfirmCancelAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersConfirmCancelAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersConfirmEnabledChangeAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersConfirmEnabledChangeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersConfirmInfilledAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersConfirmInfilledAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCopyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCopyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCopyOfLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCopyOfLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCreatedByLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCreatedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCrtName() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCrtName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCustomerAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCustomerAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCustomerLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCustomerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersCustomerNitLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersCustomerNitLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersDocument2Lbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersDocument2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersDocumentLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersDocumentLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersEnabledLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersEnabledOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersEnabledOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersFindLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceBackBtn() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceBackBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceCityCodeEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceCityCodeEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceCityCodeNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceCityCodeNotExistsAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceGrpSelectFileLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceGrpSelectFileLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceGrpSelectSheetLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceGrpSelectSheetLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceInfoFilesLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceInfoFilesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceNextBtn() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceNextBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOrderDateEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOrderDateEmptyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobOutboundOrdersInterfaceOrderDateNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TobOutboundOrdersInterfaceOrderDateNotExistsAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
