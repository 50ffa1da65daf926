Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtPrintersPortAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrintersPortAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersPortLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersPortLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrintersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrintersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersDefaultAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersDefaultAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxChangePrinterAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxChangePrinterAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersPrinterAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersPrinterAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtPrinterUsersUsersAlert() As String
            Get
                Return ResourceManager.GetString("TmtPrinterUsersUsersAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProviderNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtProviderNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersContactAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersContactAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersContactNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersContactNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersDepartmentAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersDepartmentAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersEmailLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersEmailLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersEmailNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersEmailNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersGrpDataLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersGrpDataLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersGrpLocationLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersGrpLocationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtProvidersNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersOwnerAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersOwnerAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersPhone1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPhone1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersPhone1NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPhone1NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersPhone2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPhone2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersPhone2NotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersPhone2NotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersUidAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersUidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersUidDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtProvidersUidDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtProvidersUidLbl() As String
            Get
                Return ResourceManager.GetString("TmtProvidersUidLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmTrafficControlMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmTrafficControlMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRegisterSelectedMsgAlert() As String
            Get
                Return ResourceManager.GetString("TmtRegisterSelectedMsgAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtResAttributeAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtResAttributeAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtResConjuctionsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtResConjuctionsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesDataTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesDataTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesObjectAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesObjectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesQueryableLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesQueryableLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesQueryableNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesQueryableNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesQueryableYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesQueryableYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesStateObjectInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesStateObjectInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestAttributesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestAttributesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestConjuctionsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestConjuctionsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypeAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypeAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypeEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypeEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypeQuoteLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypeQuoteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesQuoteLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesQuoteLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestDataTypesYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestDataTypesYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestObjectAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestObjectAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestObjectNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestObjectNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandssCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandssCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsStateOperanTypeInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsStateOperanTypeInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypeAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypeAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypes1MsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypes1MsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypes2MsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypes2MsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesAliasDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesAliasDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesConstantLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesConstantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesDataTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesDataTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesDatTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesDatTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesIsConstantLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesIsConstantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesIsConstantNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesIsConstantNoLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
