Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtItemsInterfaceNotFileExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNotFileExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceNotValidBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceNotValidBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceOfLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceOfLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceOutputsEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceOutputsEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePackagingEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePackagingEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePackagingNtAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePackagingNtAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePathFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePathFileLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePickingMinNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePickingMinNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfacePriceNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfacePriceNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceProcessStartLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceProcessStartLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceReadRecord1Msg() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceReadRecord1Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceReadRecord2Msg() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceReadRecord2Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceReadRecord3Msg() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceReadRecord3Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceReadRecord4Msg() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceReadRecord4Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceReadRecord5Msg() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceReadRecord5Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSelectFileGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSelectFileGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSerialNumberMaxNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSerialNumberMaxNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSheetAlertBtn() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSheetAlertBtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSizeUomNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSizeUomNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSizeUomSelectUomAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSizeUomSelectUomAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSku2NotAllowed2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSku2NotAllowed2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSku2NotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSku2NotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSkuEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSkuEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSkuExistsAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSkuExistsAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceSkuRepeatAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceSkuRepeatAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceStateEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceStateEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceStateNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceStateNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceStockMaxNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceStockMaxNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceStockMinNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceStockMinNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceTrackingEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceTrackingEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceTrackingNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceTrackingNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceUomNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceUomNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceUomPrEmptyAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceUomPrEmptyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceUomPrNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceUomPrNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceUomSecundaryAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceUomSecundaryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceViewFileLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceViewFileLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceVolumeNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceVolumeNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceVolumeSelectUomAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceVolumeSelectUomAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceVolumeUomNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceVolumeUomNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceWeightNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceWeightNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceWeightSelectUomAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceWeightSelectUomAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceWeightUomNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceWeightUomNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceWeihingNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceWeihingNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInterfaceWidthNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsInterfaceWidthNotAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsInvetoryTab() As String
            Get
                Return ResourceManager.GetString("TmtItemsInvetoryTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsIterfaceMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsIterfaceMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsIterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsIterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsLotLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsLotLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMainTab() As String
            Get
                Return ResourceManager.GetString("TmtItemsMainTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPackaging2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsPackaging2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPackagingAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsPackagingAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPackingLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPackingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemSpecificInfoGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemSpecificInfoGrp", resourceCulture)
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

        Friend Shared ReadOnly Property TmtItemsPhysicalAttributesTab() As String
            Get
                Return ResourceManager.GetString("TmtItemsPhysicalAttributesTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPickingMaxLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPickingMaxLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPickingMinLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPickingMinLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceInterfaceAllowedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceInterfaceAllowedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceInterfaceOfLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceInterfaceOfLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPriceLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPriceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPricesInterfaceDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPricesInterfaceDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPricesInterfaceLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPricesInterfaceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPricesInterfaceNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemsPricesInterfaceNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPricesInterfacePathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPricesInterfacePathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsPricesInterfaceTitleLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsPricesInterfaceTitleLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsReqLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsReqLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSerialLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSerialLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSku2DuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSku2DuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSku2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSku2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSkuAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSkuDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSkuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSkuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec1DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec1DdlAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec1NotChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec1NotChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec1TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec1TxtAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec2DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec2DdlAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec2NotChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec2NotChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec2TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec2TxtAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec3DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec3DdlAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec3NotChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec3NotChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec3TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec3TxtAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec4DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec4DdlAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec4NotChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec4NotChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec4TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec4TxtAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec5DdlAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec5DdlAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec5NotChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec5NotChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpec5TxtAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpec5TxtAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs1Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs1Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs1Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs3Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs3Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs3Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs3Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs4Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs4Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs4Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs4Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs5Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs5Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecs5Lbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecs5Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecsGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecsGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSpecsTab() As String
            Get
                Return ResourceManager.GetString("TmtItemsSpecsTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSqlLoaderFileAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSqlLoaderFileAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsSqlLoaderFileMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsSqlLoaderFileMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsStateTypesAValue() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateTypesAValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsStateTypesIValue() As String
            Get
                Return ResourceManager.GetString("TmtItemsStateTypesIValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsStockMaxLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStockMaxLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsStockMinLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsStockMinLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTypeItemAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsTypeItemLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsTypeItemLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomFactorLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomFactorLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomInputsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomInputsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomOutputsLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomOutputsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomPrAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomPrLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomPrNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPrNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomPValue() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomPValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomScLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomScLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomScMatchTrackingAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomScMatchTrackingAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomScNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomScNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomSValue() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomSValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsUomTrackingLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsUomTrackingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsVo1RangeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVo1RangeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsVolumeGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsVolumeGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsVolumeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVolumeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsVolumeUomLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsVolumeUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWeighingLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsWeighingLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWeightGrp() As String
            Get
                Return ResourceManager.GetString("TmtItemsWeightGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWeightLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsWeightLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWeightUomLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsWeightUomLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemsWidthLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemsWidthLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtItemTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtItemTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtMultiTaskTypesFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtMultiTaskTypesFindPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOperandsRestOperandTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtOperandsRestOperandTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesDesciptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesDesciptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtOutboundTypesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtOutboundTypesDescriptionLbl", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
