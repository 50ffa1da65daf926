Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtTrafficControlCarriersAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCarriersAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCheckInAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCheckInAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCheckInLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCheckInLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCheckOutAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCheckOutAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCheckOutLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCheckOutLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlChekInLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlChekInLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlChekOutLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlChekOutLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlDateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlDateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxDeleted2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxDeleted2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxPendingAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxPendingAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPlantAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlantAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPlateAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPlateIsRegistredAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateIsRegistredAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPlateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlPlateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlPlateNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlStateNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlStateNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlTruckerAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlTruckerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrafficControlTruckerIsRegistredAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrafficControlTruckerIsRegistredAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTrcukersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTrcukersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckerNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTruckerNameFrm", resourceCulture)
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

        Friend Shared ReadOnly Property TmtTruckerPlateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckerPlateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtTruckersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersNoteAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersNoteAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersNoteLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersNoteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersPhoneLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersPhoneLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersPhoneNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersPhoneNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckerStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckerStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckersUidNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckersUidNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckerUidDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtTruckerUidDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckerUidNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtTruckerUidNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtTruckerVehicleGrp() As String
            Get
                Return ResourceManager.GetString("TmtTruckerVehicleGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUomsPrStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtUomsPrStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUomsTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtUomsTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUomsTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtUomsTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUomsVolumeStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtUomsVolumeStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtUserFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUserNameGrp() As String
            Get
                Return ResourceManager.GetString("TmtUserNameGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUsersCheckLbl() As String
            Get
                Return ResourceManager.GetString("TmtUsersCheckLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUsersDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtUsersDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUsersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtUsersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtUsersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtUsersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscDepotMembersDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscDepotMembersDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscDepotMembersNameTls() As String
            Get
                Return ResourceManager.GetString("TscDepotMembersNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscDepotMembersNewTls() As String
            Get
                Return ResourceManager.GetString("TscDepotMembersNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMemberName2Tls() As String
            Get
                Return ResourceManager.GetString("TscGroupMemberName2Tls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMemberNameTls() As String
            Get
                Return ResourceManager.GetString("TscGroupMemberNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMembers2DeleteTls() As String
            Get
                Return ResourceManager.GetString("TscGroupMembers2DeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMembers2NewTls() As String
            Get
                Return ResourceManager.GetString("TscGroupMembers2NewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMembersDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscGroupMembersDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupMembersNewTls() As String
            Get
                Return ResourceManager.GetString("TscGroupMembersNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupNameTls() As String
            Get
                Return ResourceManager.GetString("TscGroupNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupResourceNameTls() As String
            Get
                Return ResourceManager.GetString("TscGroupResourceNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupResourcesDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscGroupResourcesDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupResourcesNewTls() As String
            Get
                Return ResourceManager.GetString("TscGroupResourcesNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupsDataGrp() As String
            Get
                Return ResourceManager.GetString("TscGroupsDataGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupsDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscGroupsDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TscGroupsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupsNameLbl() As String
            Get
                Return ResourceManager.GetString("TscGroupsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscGroupsNewTls() As String
            Get
                Return ResourceManager.GetString("TscGroupsNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscOwnerMembersDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscOwnerMembersDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscOwnerMembersNameTls() As String
            Get
                Return ResourceManager.GetString("TscOwnerMembersNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscOwnerMembersNewTls() As String
            Get
                Return ResourceManager.GetString("TscOwnerMembersNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscPrinterUsersDefaultLbl() As String
            Get
                Return ResourceManager.GetString("TscPrinterUsersDefaultLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourceNameTls() As String
            Get
                Return ResourceManager.GetString("TscResourceNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourcesDataGrp() As String
            Get
                Return ResourceManager.GetString("TscResourcesDataGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourcesDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscResourcesDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourcesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TscResourcesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourcesNameLbl() As String
            Get
                Return ResourceManager.GetString("TscResourcesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscResourcesNewTls() As String
            Get
                Return ResourceManager.GetString("TscResourcesNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscRolesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TscRolesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscSecuityFormAdvancedNameFrm() As String
            Get
                Return ResourceManager.GetString("TscSecuityFormAdvancedNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscSecuityFormBasicNameFrm() As String
            Get
                Return ResourceManager.GetString("TscSecuityFormBasicNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUserDesciptionLbl() As String
            Get
                Return ResourceManager.GetString("TscUserDesciptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUserNameExists() As String
            Get
                Return ResourceManager.GetString("TscUserNameExists", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUserNameLbl() As String
            Get
                Return ResourceManager.GetString("TscUserNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUserNameTls() As String
            Get
                Return ResourceManager.GetString("TscUserNameTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUserNewTls() As String
            Get
                Return ResourceManager.GetString("TscUserNewTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersActionCreateLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersActionCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersActionEditLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersActionEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersAndGroupsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersAndGroupsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersDataGrp() As String
            Get
                Return ResourceManager.GetString("TscUsersDataGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersDeleteTls() As String
            Get
                Return ResourceManager.GetString("TscUsersDeleteTls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersFindLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersNameFrm() As String
            Get
                Return ResourceManager.GetString("TscUsersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersNameLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersNotSelectAlert() As String
            Get
                Return ResourceManager.GetString("TscUsersNotSelectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TscUsersNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersPasswordLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersPasswordLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TscUsersTitleLbl() As String
            Get
                Return ResourceManager.GetString("TscUsersTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TtmUomsScStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TtmUomsScStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TtmUomsSizeStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TtmUomsSizeStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TtmUomsWeightStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TtmUomsWeightStateInactiveAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
