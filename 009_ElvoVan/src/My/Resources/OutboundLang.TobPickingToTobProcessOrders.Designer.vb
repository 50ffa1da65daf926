Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    Partial Friend Class OutboundLang
        
        Friend Shared ReadOnly Property TobPickingTaskChkAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskChkAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskLinesDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskLinesDeleteConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskLinesDeleteSussesfully() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskLinesDeleteSussesfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeFormLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeFormLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeFormPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeFormTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeTabProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeTabProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMergeTabTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMergeTabTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskSplitFormLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskSplitFormLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskSplitFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskSplitFormPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTasksSplitMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingTasksSplitMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingTaskTaskSelectedAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingTaskTaskSelectedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneCreateAllOrderProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneCreateAllOrderProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneCreateOrderProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneCreateOrderProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneFrmLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemIdLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyBookedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyBookedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyCollectedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyCollectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyDeliveryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyPackedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyPackedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyPackingLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyPackingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyPreparedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyPreparedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemQtyRequestLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemQtyRequestLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneItemSkuLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneItemSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineAllProcessAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineAllProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineDoItAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineErrorAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLineProcessAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLineProcessAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesGeneralAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesGeneralAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesIsProcessedAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesIsProcessedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesMsgBoxEditAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesMsgBoxEditAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesOolQtyPackedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesOolQtyPackedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesOpenOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesOpenOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesOpenShareOutLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesOpenShareOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesPathLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesPathLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesQtyAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesQtyAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesQtyItemAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesQtyItemAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesQtyPalletizedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesQtyPalletizedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesQtyPickedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesQtyPickedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesShareOutLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesShareOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesShareOutPathLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesShareOutPathLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneLinesTitlShareOutLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneLinesTitlShareOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneOutboundOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneOutboundOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZonePriorityChangeAlert() As String
            Get
                Return ResourceManager.GetString("TobPickingZonePriorityChangeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneResultPickingLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneResultPickingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickingZoneTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobPickingZoneTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickinTaskProgressLbl() As String
            Get
                Return ResourceManager.GetString("TobPickinTaskProgressLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickinTaskQtyLbl() As String
            Get
                Return ResourceManager.GetString("TobPickinTaskQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickinTaskQtySelectedLbl() As String
            Get
                Return ResourceManager.GetString("TobPickinTaskQtySelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPickinZonePriorityOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobPickinZonePriorityOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobPkTasksLinesCount() As String
            Get
                Return ResourceManager.GetString("TobPkTasksLinesCount", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesCreatedByLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesCreatedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesModifiedByLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesModifiedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesModifiedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesOutboundOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesOutboundOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesTrackingNumberLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesTrackingNumberLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderLinesVersionLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderLinesVersionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderRowSelectedLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderRowSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcesOrderRowSelectLbl() As String
            Get
                Return ResourceManager.GetString("TobProcesOrderRowSelectLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessBookingOneOrderAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessBookingOneOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessCancelPickingZoneConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessCancelPickingZoneConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessCancelPickingZoneDoItAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessCancelPickingZoneDoItAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessIdLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrderGenerateConfirm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrderGenerateConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrderLinesOutboundOrderLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrderLinesOutboundOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersActiveTasksLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersActiveTasksLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersAlt101Alert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersAlt101Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersAlt101CancelAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersAlt101CancelAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersAssingBtn() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersAssingBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingConfirm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingDeleteConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingDeleteSussesfully() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingDeleteSussesfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingErrorAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersBookingSussesfully() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersBookingSussesfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCancelShareOutLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCancelShareOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCartonizationLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCartonizationLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCompleteAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCompleteAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreatePickingZoneLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreatePickingZoneLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreateProcessBookingLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreateProcessBookingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreateProcessConfirm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreateProcessConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreateProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreateProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersCreateProcessSuccess() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersCreateProcessSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteBookingDoIt() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteBookingDoIt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteBookinOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteBookinOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteProcessBookingLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteProcessBookingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteProcessConfirm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteProcessConfirm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDeleteProcessSuccess() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDeleteProcessSuccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersDoIt() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersDoIt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersEnabledAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersEnabledAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersEndLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersEndLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersErr101Alert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersErr101Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersErrorAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersErrorAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersIdLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageAssingGrp() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageAssingGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageAssingTaskypeLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageAssingTaskypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageAssingUserLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageAssingUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskAllLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskAllLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskDepotLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskDepotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskOnlyConnectedLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskOnlyConnectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskOrdersLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskOrdersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskOwnerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskPalletCompleteLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskPalletCompleteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskPickingLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskPickingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskPickingZoneLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskPickingZoneLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskProcessGrp() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskProcessGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskProcessIdLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskProcessIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskProcessIdsLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskProcessIdsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskTabTaskTerminalLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskTabTaskTerminalLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskTabTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskTabTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskTabTaskUsersLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskTabTaskUsersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskTypesGrp() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskTypesGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskUserLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersManageTaskUsersGrp() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersManageTaskUsersGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersNameFrm() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersNotPrintLabelAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersNotPrintLabelAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersOmitAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersOmitAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersOutboundOrderAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersOutboundOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersPalletTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersPalletTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersPickingTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersPickingTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersPickingZoneLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersPickingZoneLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersProcessBookingLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersProcessBookingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersProcessLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersProcessTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersProcessTypesNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersQuantityLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersQuantityLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersSelectByFileLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersSelectByFileLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersShareOutLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersShareOutLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersStageLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersStageLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersStateAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersStateLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersSuggestLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersSuggestLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTaskAssingAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTaskAssingAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTaskAssingAndActiveAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTaskAssingAndActiveAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTaskAssingMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTaskAssingMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTaskLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTaskTypesSelectedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTaskTypesSelectedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTlsSelectedLbl() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTlsSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TobProcessOrdersTotalCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TobProcessOrdersTotalCreatedAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
