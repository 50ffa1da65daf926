Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtOutboundTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeEnabledLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeEnabledNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeEnabledNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeEnabledYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeEnabledYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeGrp() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeManufactureLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeManufactureLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeManufactureNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeManufactureNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeManufactureYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeManufactureYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeSalesOrderLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeSalesOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeSalesOrderNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeSalesOrderNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsCartonizeSalesOrderYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsCartonizeSalesOrderYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsDepotLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsDepotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsMsgBoxConfirTmtOwnerDepotsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsMsgBoxConfirTmtOwnerDepotsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPalletLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPalletLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPckStrategyDscLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPckStrategyDscLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPckStrategyLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPckStrategyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPickingGrp() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPickingGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwPregenerateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwPregenerateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwPregenerateNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwPregenerateNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwPregenerateYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwPregenerateYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwRegIntervalLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwRegIntervalLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwStrategyDscLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwStrategyDscLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPtwStrategyLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPtwStrategyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPutawayGrp() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPutawayGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsPwtPregenerateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsPwtPregenerateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsStateDepotInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsStateDepotInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsStateOwnerInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsStateOwnerInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsStatePckStrategyInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsStatePckStrategyInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsStatePtwStrategyInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsStatePtwStrategyInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotssTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotssTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsTabGeneralLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsTabGeneralLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsTabTaskLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsTabTaskLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsVersionLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsVersionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerDepotsWaitMinutesLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsWaitMinutesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnerNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerNameTls() As String
            Get
                Return ResourceManager.GetString("TmtOwnerNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerPlcNoRbt() As String
            Get
                Return ResourceManager.GetString("TmtOwnerPlcNoRbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerPlcYesRbt() As String
            Get
                Return ResourceManager.GetString("TmtOwnerPlcYesRbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersACtionEndProcessLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersACtionEndProcessLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersAddressAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersCountDepotsLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersCountDepotsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersDepotsSkipTaskGrp() As String
            Get
                Return ResourceManager.GetString("TmtOwnersDepotsSkipTaskGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersNameFieldLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameFieldLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPhone1NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPhone1NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPhone2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPhone2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPhone2NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPhone2NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersPlcLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersPlcLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnerssGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnerssGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTotalDepotLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTotalDepotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTplActionGetLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTplActionGetLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTplElapsedTimeLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTplElapsedTimeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTplNotBadLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTplNotBadLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersTplNotLogLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersTplNotLogLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtOwnersUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOwnersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtOwnersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantInactiveByCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantInactiveByCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantInactiveByCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantInactiveByCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantInactiveByDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantInactiveByDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsAddressAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsContactAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsContactAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsEamilLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsEamilLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsEmailAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsEmailAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtPlantsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsPhone1Alert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsPhone1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsPhone2Alert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsPhone2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsPhone2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsPhone2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtPlantsStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPlantsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtPlantsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPricesInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtPricesInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrinterNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersCountUsersLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersCountUsersLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxDeletedSuccessAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxDeletedSuccessAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtPrintersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersNameGrp() As String
            Get
                Return ResourceManager.GetString("TmtPrintersNameGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersPlantAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersPlantAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
