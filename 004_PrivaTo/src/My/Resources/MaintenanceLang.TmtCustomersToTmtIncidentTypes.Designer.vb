Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtCustomerAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerContactNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerContactNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerCountStoresLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerCountStoresLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomerNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomerNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomerOwnerAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomerOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesCreateConfirm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesCreateConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesCreateMessage() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesCreateMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesNameCreateFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesNameCreateFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesNameUpdateFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesNameUpdateFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesUpdateConfirm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesUpdateConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCategoriesUpdateMessage() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCategoriesUpdateMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCityLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCityLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersContactAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersContactAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEan13Lbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEan13Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEmailAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEmailAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersGrpStoresLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersGrpStoresLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersIdLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersIdLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceAddressAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceCityEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceCityEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceContactEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceContactEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceNameEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNameEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceNotExistAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNotExistAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfacePhone1EmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfacePhone1EmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfacePhone2EmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfacePhone2EmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceStateEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceStateEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceStateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceStateNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceUidEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceUidEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceUidExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceUidExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersInterfaceUidRepeatAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersInterfaceUidRepeatAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxDeleted2Alert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxDeleted2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtCustomersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPhone1NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone1NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPhone2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersPhone2NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersPhone2NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersResultDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersResultDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersStoresAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersStoresAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersTotalStoresLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersTotalStoresLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtCustomersUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtCustomersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtCustomersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentInactiveByCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentInactiveByCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsStateDisabledAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsStateDisabledAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepartmentsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepartmentsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotNameTls() As String
            Get
                Return ResourceManager.GetString("TmtDepotNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotNumberLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsCountOwnersLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsCountOwnersLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirmCloseAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirmCloseAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxConfirmUnlinkAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxConfirmUnlinkAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtDepotsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsOwnerAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsPlantAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsPlantAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtDepotsStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtDepotsTotalOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TmtDepotsTotalOwnerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtEffectiveDateGrp() As String
            Get
                Return ResourceManager.GetString("TmtEffectiveDateGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmTerminalsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmTerminalsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtGroupFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtGroupFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtGroupFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtGroupFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtGroupsCheckLbl() As String
            Get
                Return ResourceManager.GetString("TmtGroupsCheckLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtGroupsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtGroupsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtGroupsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtGroupsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypessEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypessEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtInboundTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtInboundTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtIncidentTypesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtIncidentTypesNameAlert", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
