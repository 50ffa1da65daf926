Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TlySectionsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTypeLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTypeNValue() As String
            Get
                Return ResourceManager.GetString("TlySectionsTypeNValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTypeSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsTypeSectionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySectionsTypeSValue() As String
            Get
                Return ResourceManager.GetString("TlySectionsTypeSValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasFindLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasNameAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasNameLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasStateAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasStateLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyAreasTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlySupplyAreasTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplygAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlySupplygAreasNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySupplyNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlySupplyNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlySuppyAreasMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlySuppyAreasMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTaskTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyTaskTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTaskTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyTaskTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTaskTypesQtyLbl() As String
            Get
                Return ResourceManager.GetString("TlyTaskTypesQtyLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTaskTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyTaskTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTaskTypesUserWeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyTaskTypesUserWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasEnabledLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasEnabledLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasPickingLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasPickingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasPickingNoLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasPickingNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasPickingYesLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasPickingYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasSectionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficAreasTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyTrafficAreasTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTrafficNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyTrafficNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TlyTypeRacksStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyTypeRacksStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmDepotsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmDepotsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmInterfaceReadRecord5Msg() As String
            Get
                Return ResourceManager.GetString("TmInterfaceReadRecord5Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmPrintersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmPrintersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmPrinterUsersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmPrinterUsersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtAddRulesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtAddRulesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarrierNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarrierNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarrierOwnerAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarrierOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersContactAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersContactAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCarriersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersPhoneLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersPhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersPhoneNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersPhoneNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersUidDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCarriersUidDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCarriersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtCarriersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDepthLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesDepthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesDimensionsLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesDimensionsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesHeightLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesHeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCasesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesSequenceLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesSequenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesStataAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesStataAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtCasesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesUomLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesVolumeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesVolumeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCasesWidthLbl() As String
            Get
                Return ResourceManager.GetString("TmtCasesWidthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesDepartamentIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesDepartamentIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsg1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsg1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiessMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiessMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesNameAlert", resourceCulture)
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

        Friend Shared ReadOnly Property TmtCitiesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesStateDisabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtCitiesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCitiesZipCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCitiesZipCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCity_CodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCity_CodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCityInactiveByCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtCityInactiveByCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCityInactiveByDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtCityInactiveByDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCityNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCityNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCountriesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesStateDisabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtCountriesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCountriesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCountriesTitleQueryLbl", resourceCulture)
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
    End Class
End Namespace
