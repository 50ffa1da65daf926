Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtStoresDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceCodeEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceCodeEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceCodeNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceCodeNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceNameEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceNameEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceNameExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceNameExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceNameNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceNameNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceUidEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceUidEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresInterfaceUidNotExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresInterfaceUidNotExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresNitCustomerLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresNitCustomerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresPhone1Alert() As String
            Get
                Return ResourceManager.GetString("TmtStoresPhone1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresPhone2Alert() As String
            Get
                Return ResourceManager.GetString("TmtStoresPhone2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresPhone2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresPhone2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresResultDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresResultDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesGrp() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesPeriodLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesPeriodLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesTaskTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesTaskTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesTaskTypesChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesTaskTypesChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategiesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategiesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesFromLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesFromLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesPeriod1Alert() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesPeriod1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesPeriod2Alert() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesPeriod2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesRuleAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesRuleAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesSequenceAlert() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesSequenceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStrategyRulesToLbl() As String
            Get
                Return ResourceManager.GetString("TmtStrategyRulesToLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypeConfigPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypeConfigPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesAssociatedGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesAssociatedGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigQtyAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigQtyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigTaskTypesAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigTaskTypesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesConfigTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesConfigTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesNotSelectAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesNotSelectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesTotalLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesTotalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUserContexDataGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUserContexDataGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersDgvAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersDgvAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUserSelectedGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUserSelectedGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxChangeUserAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxChangeUserAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersSelectedGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersSelectedGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersTaskTypesAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersTaskTypesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersTotalGrp() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersTotalGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersUserAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersUserAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersWeightAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersWeightAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypesUsersWeightNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypesUsersWeightNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypeTotalTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypeTotalTaskTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypeTotalWeightingLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypeTotalWeightingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTaskTypeTotalWeigthLbl() As String
            Get
                Return ResourceManager.GetString("TmtTaskTypeTotalWeigthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsIpAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsIpAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsPlantAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsPlantAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsTerminalTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsTerminalTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalsUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalsUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypeCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypeCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTerminalTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtTerminalTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCancelCheckInAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCancelCheckInAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCancelCheckInLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCancelCheckInLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCancelCheckInNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCancelCheckInNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCancelCheckOutAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCancelCheckOutAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCancelCheckOutLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCancelCheckOutLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
