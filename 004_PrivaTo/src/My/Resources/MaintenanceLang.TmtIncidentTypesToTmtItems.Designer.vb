Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtIncidentTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesPriorityAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesPriorityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesPriorityLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesPriorityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesTaskTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesTaskTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceActionEndProcessLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceActionEndProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceActionsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceActionsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceAllowedLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceAllowedLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceBadLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceBadLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceBookAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceBookAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceCancelProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceCancelProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceChkSkipLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceChkSkipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceDocsErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceDocsErrorAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceEndProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceErrorAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceFileNoExitsAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceFileNoExitsAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceFileNotFoundAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceFileNotFoundAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceGrpSelectFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceGrpSelectFileLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceGrpSelectSheetLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceGrpSelectSheetLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceInfoFilesLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInfoFilesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceInfoProcessGrp() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInfoProcessGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceInvalidFileAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceInvalidFileAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceLblTSelectLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLblTSelectLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceLogsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceLogsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceNotValidBtn() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceNotValidBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceOfLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceOfLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfacePathFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfacePathFileLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceProcessErrorAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceProcessErrorAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadRecord1Msg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecord1Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadRecord2Msg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecord2Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadRecord3Msg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecord3Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadRecord4Msg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecord4Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceReadRecordMsg() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceReadRecordMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceSelectFileGrp() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceSelectFileGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceSheetAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceSheetAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTErrorsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTErrorsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTOmitsLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTOmitsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTplActionGetLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTplActionGetLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTplElapsedTimeLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTplElapsedTimeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTplNotBadLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTplNotBadLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTplNotLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTplNotLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTProcessLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceTRightLbl() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceTRightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceValueNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceValueNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceWaitAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInterfaceWaitEndProcessAlert() As String
            Get
                Return ResourceManager.GetString("TmtInterfaceWaitEndProcessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemChkSpecs1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemChkSpecs1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemChkSpecs2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemChkSpecs2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemChkSpecs3Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemChkSpecs3Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemChkSpecs4Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemChkSpecs4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemChkSpecs5Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemChkSpecs5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemListInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemListMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemListMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsDdlValue() As String
            Get
                Return ResourceManager.GetString("TmtItemListsDdlValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsInterfaceTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemListsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsTxtValue() As String
            Get
                Return ResourceManager.GetString("TmtItemListsTxtValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsValuesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsValuesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsValuesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsValuesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsValuesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsValuesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsValuesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsValuesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListsValuesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListsValuesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesCodeForm() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesCodeForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesDescriptionForm() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesDescriptionForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesInterfaceTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesListAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesListAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesListForm() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesListForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuessTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuessTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemListValuesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemListValuesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemPriceInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemPriceInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemPriceInterfacePriceEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemPriceInterfacePriceEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemPriceInterfacePriceNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemPriceInterfacePriceNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemPriceInterfaceSkuEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemPriceInterfaceSkuEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemPriceInterfaceSkuExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemPriceInterfaceSkuExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsAuditTab() As String
            Get
                Return ResourceManager.GetString("TmtItemsAuditTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsClassificationAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsClassificationAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsClassificationLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsClassificationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsCmbStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsCmbStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsCompareDates() As String
            Get
                Return ResourceManager.GetString("TmtItemsCompareDates", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsCreatedDate() As String
            Get
                Return ResourceManager.GetString("TmtItemsCreatedDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDefaultLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDefaultLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDepthLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDescriptionGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDimensionsGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsDimensionsGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsDimensionsUomLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsDimensionsUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsEan14Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsEan14Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsExpiryDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsFactorLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsFactorLbl", resourceCulture)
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

        Friend Shared ReadOnly Property TmtItemsHeightLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceActionsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceActionsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceBackBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceBackBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceBadLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceBadLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceBookAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceBookAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceChkSkipLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceChkSkipLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceClassificationEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceClassificationEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceClassificationNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceClassificationNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceCreatedDateNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceCreatedDateNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceDepthNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceDepthNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceDescriptionEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceDescriptionEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceEan13NotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceEan13NotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceEan14NotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceEan14NotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceErrorsAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceErrorsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceErrorsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceErrorsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceExpiryDateNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceExpiryDateNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceFieldLabelNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceFieldLabelNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceFileNoExitsAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceFileNoExitsAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceFileNotFoundAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceFileNotFoundAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceGrpSelectFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceGrpSelectFileLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceGrpSelectSheetLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceGrpSelectSheetLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceHeightNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceHeightNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceInfoFilesLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceInfoFilesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceInputsEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceInputsEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceItemTypeEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceItemTypeEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceItemTypeNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceItemTypeNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceNextBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNextBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNotAllowedAlert", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
