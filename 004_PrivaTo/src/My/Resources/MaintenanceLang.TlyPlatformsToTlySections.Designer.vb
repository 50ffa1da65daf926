Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class MaintenanceLang
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING
        '''The platform &apos;{0}&apos; is already deleted.
        '''(e10: TlyPlatforms_MsgBox3_Deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBox3DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBox3DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The platform &apos;{0}&apos; is already deleted.
        '''The platform and its owners will disappear from the screen.
        '''(e10: TlyPlatforms_MsgBox4_Deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBox4DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBox4DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING
        '''It is not possible to delete the &apos;{0}&apos; platform
        '''since it is assigned to a section.
        '''(e10: TlyPlatforms_MsgBox5_Deleted)
        '''  .
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBox5DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBox5DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the {0} pallets to assign platform &apos;{1}&apos; to.
        '''(e10: TlyPlatforms_MsgBox_confirma_1).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to change the platform of the selected pallets to &apos;{0}&apos;?
        '''(e10: TlyPlatforms_MsgBox_confirma_2).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to delete the &apos;{0}&apos; platform?
        '''(e10: TlyPlatforms_MsgBox_confirma).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to invalidate the platform &apos;{0}&apos;?
        '''(e10: TlyPlatforms_MsgBox_confirma_deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The platform &apos;{0}&apos; has been correctly deleted.
        '''(e10: TlyPlatforms_MsgBoxDeletedInfo).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP
        '''The platform &apos;{0}&apos; already exists.
        '''It is not possible to continue.
        '''(e10: TlyPlatforms_MsgBoxNotValid).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Another user changed in WMS the platform &apos;{0}&apos; and this change is pending.
        '''(e10: TlyPlatforms_MsgBoxPendingAlert).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsMsgBoxPendingAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBoxPendingAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to PLATFORMS.
        '''(e10: TlyPlatforms_Name_FRM).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Owners.
        '''(e10: TlyPlatforms_Owner_GRP).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsOwnerGrp() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsOwnerGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Structure/Platforms.
        '''(e10: TlyPlatforms_PathMenu_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The platform is not assigned to a storage area.
        '''Therefore, it cannot be made available to the administrator system.
        '''(e10: TlyPlatforms_PtfAreas_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsPtfAreasAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsPtfAreasAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to State.
        '''(e10: TlyPlatforms_State_lbl).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to State.
        '''(e10: TlyPlatforms_State_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Active.
        '''(e10: tlyplatforms).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsSValue() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsSValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Platform creation.
        '''(e10: TlyPlatforms_TitleCreate_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Modify platform.
        '''(e10: TlyPlatforms_TitleEdit_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Query platform.
        '''(e10: TlyPlatforms_TitleQuery_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total owners: {0}.
        '''(e10: TlyPlatforms_TotalOwner_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTotalOwnerLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTotalOwnerLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The type field is mandatory. You must select a field among the possible values of the field. 
        '''(e10: TlyPlatforms_Type_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTypeAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTypeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Type.
        '''(e10: TlyPlatforms_Type_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyPlatformsTypeLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsTypeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RACK POSITIONS.
        '''(e10: TlyRackPositions_Name_FRM).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The LPN part of the  code is mandatory.
        '''(e10: TlyRackPositions_AllowedLPN_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAllowedLpnAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAllowedLpnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Allowed LPN completes the code.
        '''(e10: TlyRackPositions_AllowedLPNs_GRP).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAllowedLpnsGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAllowedLpnsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Allowed LPNs.
        '''(e10: TlyRackPositions_AllLPNs_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAllowedLpnsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAllowedLpnsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The Input area field is mandatory.
        '''(e10: TlyRackPositions_AreaInput_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaInputAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaInputAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Input area.
        '''(e10: TlyRackPositions_AreaInput_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaInputLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaInputLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The Supply area field is mandatory.
        '''(e10: TlyRackPositions_AreaPicking_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaPickingAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaPickingAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Supply area.
        '''(e10: TlyRackPositions_AreaPicking_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaPickingLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaPickingLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Storage area.
        '''(e10: TlyRackPositions_AreaSupply).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaSupply() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaSupply", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The storage area is not assigned to the rack type and therefore the rack positions cannot be made available to the control system.
        '''(e10: TlyRackPositions_AreaSupply_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsAreaSupplyAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsAreaSupplyAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING
        '''The rack position &apos;{0}&apos; has been correctly deleted.
        '''(e10: TlyRackPositions_boxDeleted_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Characteristics.
        '''(e10: TlyRackPositions_Characteristics_GRP).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsCharacteristicsGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCharacteristicsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Code.
        '''(e10: TlyRackPositions_Code_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;L&apos;.
        '''(e10: TlyRackPositions_ColI_Value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColIValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColIValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;N&apos;.
        '''(e10:  TlyRackPositions_ColN_Value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColNValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColNValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;P&apos;.
        '''(e10: TlyRackPositions_ColP_Value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColPValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColPValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Final column.
        '''(e10: TlyRackPositions_ColumEnd_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumEndLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumEndLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The first column field is mandatory.
        '''(e10: TlyRackPositions_ColumnBegin_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumnBeginAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnBeginAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to First column.
        '''(e10: TlyRackPositions_ColumnBegin_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumnBeginLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnBeginLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The final column field is mandatory.
        '''(e10: TlyRackPositions_ColumnEnd_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumnEndAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnEndAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Column.
        '''(e10: TlyRackPositions_Column_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColumnLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColumnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;S&apos;.
        '''(e10: TlyRackPositions_ColY_Value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsColYValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsColYValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No rack position has been deleted.
        '''(e10: TlyRackPositions_DeleteResult_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDeleteResultAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDeleteResultAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The initial depth field is mandatory.
        '''(e10: TlyRackPositions_DepthBegin_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthBeginAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthBeginAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Initial depth.
        '''(e10: TlyRackPositions_DepthBegin_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthBeginLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthBeginLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The final depth field is mandatory.
        '''(e10: TlyRackPositions_DepthEnd_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthEndAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthEndAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Final depth.
        '''(e10: TlyRackPositions_DepthEnd_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthEndLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthEndLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Depth.
        '''(e10: TlyRackPositions_Depth_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDepthLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDepthLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Structure/Rack types/Rack positions.
        '''(e10: TlyRackPositions_DetailPathMenu_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDetailPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDetailPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dimensions.
        '''(e10: TlyRackPositions_Dimensions_GRP).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsDimensionsGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsDimensionsGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''The rack position &apos;{0}&apos; already exists for the given owners.
        '''It is not possible to continue.
        '''(e10: TlyRackPositions_Edited_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsEditedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP
        '''The rack position &apos;{0}&apos; already exists for the given owners.
        '''It is not possible to continue.
        '''(e10:  TlyRackPositions_Exists_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsExistsAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsExistsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Based on the uncompleted mandatory fields and the non-valid fields the following messages have been generated:.
        '''(e10: TlyRackPositions_Fields_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsFieldsAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsFieldsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to To create.
        '''(e10: TlyRackPositions_GrpQuantity_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsGrpQuantityLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsGrpQuantityLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The initial height field is mandatory.
        '''(e10: TlyRackPositions_HeightBegin_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightBeginAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightBeginAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Initial height.
        '''(e10: TlyRackPositions_HeightBegin_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightBeginLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightBeginLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The final height field is mandatory.
        '''(e10: TlyRackPositions_HeightEnd_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightEndAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightEndAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Final height.
        '''(e10: TlyRackPositions_HeightEnd_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightEndLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightEndLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Height.
        '''(e10: TlyRackPositions_Height_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsHeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsHeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The item field is mandatory.
        '''(e10: TlyRackPositions_Item_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsItemAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsItemAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos; - IMPORTANT!!!
        '''The item must be modified manually if the new product reference is compatible with the rack position.
        '''(e10: TlyRackPositions_ItemChange_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsItemChangeAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsItemChangeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The item is not valid or is not associated with any owner in the selection.
        '''(e10: TlyRackPositions_ItemNotValid).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsItemNotValid() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsItemNotValid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The lane field is mandatory.
        '''(e10:  TlyRackPositions_Lane_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsLaneAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsLaneAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A max of 1000 positions can be created at a time.
        '''(e10: TlyRackPositions_Limited_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsLimitedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsLimitedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to There are incorrect rack positions in the result grid.
        '''(e10: TlyRackPositions_Msg1_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsg1Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsg1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the {0} pallets to assign rack position &apos;{1}&apos; to.
        '''(e10: TlyRackPositions_MsgBox_confirma_1).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to invalidate the rack position &apos;{0}&apos;?
        '''(e10: TlyRackPositions_MsgBox_confirma_1_deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirm1DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirm1DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to change the rack position of the selected pallets to &apos;{0}&apos;?
        '''(e10: TlyRackPositions_MsgBox_confirma_2).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to invalidate the rack position &apos;{0}&apos;?
        '''(e10: TlyRackPositions_MsgBox_confirma_2_deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirm2DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirm2DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the owner to whom the rack positions previously created with the &apos;{0}&apos; rack type will be assigned.
        '''(e10: TlyRackPositions_MsgBox_confirma_3).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirm3Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirm3Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to delete the rack position &apos;{0}&apos; for:
        '''{1}.
        '''(e10: TlyRackPositions_MsgBox_confirma).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''Delete operation successful.
        '''(e10: TlyRackPositions_MsgBoxDeletedInfo1_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxDeletedInfo1Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxDeletedInfo1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The rack position &apos;{0}&apos; for:
        '''{1}is deleted.
        '''(e10: TlyRackPositions_MsgBoxDeletedInfo2_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxDeletedInfo2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxDeletedInfo2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''The rack position &apos;{0}&apos; already exists for the given owners.
        '''It is not possible to continue.
        '''(e10: TlyRackPositions_MsgBoxNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A rack position code can only be simultaneously assigned to a maximum of two different owners.
        '''(e10: TlyRackPositions_Multireference_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos; - IMPORTANT!!!
        '''Allowed items for the rack position will be associated with the current pallets based on the filled in multireference options in the grid.
        '''(e10: TlyRackPositions_MultirefereceChange2_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceChange2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceChange2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos; - IMPORTANT!!!
        '''The allowed items for the rack position must be manually filled in based on the number of owners selected.
        '''(e10: TlyRackPositions_Multireference_Change_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceChangeAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceChangeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different owners.
        '''(e10:  TlyRackPositions_Multireference_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No.
        '''(e10: TlyRackPositions_Multireference_NoRBT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceNoRbt() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceNoRbt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The different owners function is not valid.
        '''(e10: TlyRackPositions_Multireference_NotValid).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceNotValid() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceNotValid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Yes.
        '''(e10: TlyRackPositions_Multireference_YesRBT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsMultireferenceYesRbt() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsMultireferenceYesRbt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rack Positions.
        '''(e10: TlyRackPositions_Name_FRM).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''(e10: TlyRackPositions_Name_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The owner field is mandatory.
        '''(e10: TlyRackPositions_Owner_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsOwnerAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsOwnerAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos;. IMPORTANT!!!
        '''The owner must be modified manually if the new product reference is not compatible with the rack position.
        '''(e10: TlyRackPositions_OwnerChange_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsOwnerChangeAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsOwnerChangeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Even pair.
        '''(e10: TlyRackPositions_PairOdd_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsPairOddLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPairOddLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Structure/Rack types.
        '''(e10: TlyRackPositions_PathMenu_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rack position code.
        '''(e10: TlyRackPositions_PIA_Description_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsPiaDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPiaDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rack Position ID.
        '''(e10: TlyRackPositions_PIA_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsPiaLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsPiaLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Quantity of allowed LPNs.
        '''(e10: TlyRackPositions_QuantityLPNs_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsQuantityLpnsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsQuantityLpnsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The owner or type of rack has an incorrect value.
        '''(e10: TlyRackPositions_RackTypes_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsRackTypesAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsRackTypesAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The range fields are mandatory and different from 0.
        '''(e10: TlyRackPositions_Range_alert)
        '''  .
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsRangeAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsRangeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Range to be surveyed.
        '''(e10: TlyRackPositions_Range_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsRangeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsRangeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The selected range of pallets does not match the range defined for the rack position. Therefore, the pallets will not be assigned to said rack position.
        '''(e10: TlyRackPositions_RangeNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsRangeNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsRangeNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING.
        '''The process was stopped by the user.
        '''(e10: TlyRackPositions_Result_1_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsResult1Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsResult1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;(0)&apos; pallets have been associated correctly to &apos;(1)&apos; rack positions.
        '''  
        '''&apos;(2)&apos; pallets have been changed incorrectly to &apos;(1)&apos; rack positions.
        '''(e10: TlyRackPositions_Result_2_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsResult2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsResult2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section field is mandatory.
        '''(e10: TlyRackPositions_Section_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsSectionAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Selection.
        '''(e10: TlyRackPositions_Select_GRP).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsSelectGrp() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsSelectGrp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select.
        '''(e10: TlyRackPositions_Select_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsSelectLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsSelectLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The state field is mandatory.
        '''(e10: TlyRackPositions_State2_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsState2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsState2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The state field is mandatory.
        '''(e10: TlyRackPositions_State_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos; - IMPORTANT!!!
        '''The allowed items for the rack position will be disabled based on the selected state.
        '''(e10: TlyRackPositions_StateChange_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsStateChangeAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateChangeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to State.
        '''(e10: TlyRackPositions_State_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rack position creation.
        '''(e10: TlyRackPositions_TitleCreate_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Modify rack position.
        '''(e10: TlyRackPositions_TitleEdit_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Query rack position.
        '''(e10: TlyRackPositions_TitleQuery_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total initial and final columns must be defined.
        '''(e10: TlyRackPositions_TotalColumn_alert)
        '''  .
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalColumnAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalColumnAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different columns.
        '''(e10: TlyRackPositions_TotalColumn_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalColumnLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalColumnLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total initial and final depths must be defined.
        '''(e10: TlyRackPositions_TotalDepth_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalDepthAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalDepthAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different depths.
        '''(e10: TlyRackPositions_TotalDepth_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalDepthLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalDepthLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total dimensions.
        '''(e10: TlyRackPositions_TotalDimensions).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalDimensions() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalDimensions", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The initial and final heights defined in the detail area are greater than the total heights.
        '''(e10: TlyRackPositions_TotalHeight_alert)
        '''  .
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalHeightAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalHeightAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different heights.
        '''(e10: TlyRackPositions_TotalHeight_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalHeightLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalHeightLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total.
        '''(e10: TlyRackPositions_Total_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTotalLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTotalLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;A&apos;.
        '''(e10: TlyRackPositions_TypeRackPositions_A_value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsAValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsAValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Type of rack position.
        '''(e10: TlyRackPositions_TypeRackPositions_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;P&apos;.
        '''(e10: TlyRackPositions_TypeRackPositions_P_value).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypeRackPositionsPValue() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypeRackPositionsPValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The type field is mandatory.
        '''(e10: TlyRackPositions_Types_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsTypesAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsTypesAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The UOM field is mandatory.
        '''(e10: TlyRackPositions_Uoms_Alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsUomsAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsUomsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Width.
        '''(e10: TlyRackPositions_Width_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositionsWidthLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackPositionsWidthLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The rack position &apos;{0}&apos; has been correctly deleted.
        '''The rack position will disappear from the screen.
        '''(e10: TlyRackPositons_MsgBoxCreated_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositonsMsgBoxCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositonsMsgBoxCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING
        '''The rack position &apos;{0}&apos; already exists for the given owners.
        '''(e10: TlyRackPositons_MsgBoxExits_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositonsMsgBoxExitsAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositonsMsgBoxExitsAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The &apos;{0}&apos; rack position has not been correctly created or modified.
        '''(e10: TlyRackPositons_MsgBoxResult_ALERT)
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositonsMsgBoxResultAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositonsMsgBoxResultAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The rack position is created correctly.
        '''(e10: TlyRackPositons_MsgBoxResultCreated_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackPositonsMsgBoxResultCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackPositonsMsgBoxResultCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''The rack type &apos;{0}&apos; already exists.
        '''It is not possible to continue.
        '''(e10: TlyRacks_MsgBoxNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Code.
        '''(e10: TlyRackTypes_Code_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The rack type is created correctly.
        '''(e10: TlyRackTypes_Created_ALERT)
        '''  .
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The description field is mandatory.
        '''(e10: TlyRackTypes_Description_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Description.
        '''(e10: TlyRackTypes_Description_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The process has not been completed.
        '''The &apos;{0}&apos; rack type is not registered in the database.
        '''(e10: TlyRackTypes_Edited_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesEditedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the {0} pallets to assign rack type &apos;{1}&apos; to.
        '''(e10: TlyRackTypes_MsgBox_confirma_1).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to change the rack type of the selected pallets to &apos;{0}&apos;?
        '''(e10: TlyRackTypes_MsgBox_confirma_2).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to delete rack type &apos;{0}&apos;?.
        '''(e10: TlyRackTypes_MsgBox_confirma).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to invalidate rack type &apos;{0}&apos;?
        '''(e10: TlyRackTypes_MsgBox_confirma_deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''Rack type &apos;{0}&apos; is already deleted.
        '''(e10: TlyRackTypes_MsgBoxDeleted_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''Rack type &apos;{0}&apos; does not exist.
        '''It is not possible to continue.
        '''(e10: TlyRackTypes_MsgBoxNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''Delete operation successful.
        '''(e10: TlyRackTypes_MsgBoxSuccessDeleted_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RACK TYPES.
        '''(e10: TlyRackTypes_Name_FRM).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''(e10: TlyRackTypes_Name_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Structure/Rack types.
        '''(e10: TlyRackTypes_PathMenu_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to State.
        '''(e10: TlyRackTypes_State_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rack Creation.
        '''(e10: TlyRackTypes_TitleCreate_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Modify rack.
        '''(e10: TlyRackTypes_TitleEdit_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Query rack type.
        '''(e10: TlyRackTypes_TitleQuery_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlyRackTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyRackTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;WARNING&apos;
        '''The section &apos;{0}&apos; is already deleted.
        '''(e10: TlySections_MsgBox_deleted_1).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionMsgBoxDeleted1Alert() As String
            Get
                Return ResourceManager.GetString("TlySectionMsgBoxDeleted1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''The section &apos;{0}&apos; does not exist.
        '''It is not possible to continue.
        '''(e10: TlySection_MsgBoxNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Answer to the following questions:.
        '''(e10: TlyCreateSection_questions).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionNameLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section code is mandatory.
        '''(e10: TlySections_Code_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsCodeAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to STOP.
        '''The section &apos;{0}&apos; already exists.
        '''It is not possible to continue.
        '''(e10: TlySections_MsgBoxNotValid_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Code.
        '''(e10: TlySections_Code_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsCodeLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section is created correctly.
        '''(e10: TlySections_Created_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsCreatedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The storage area is not assigned to the depot and therefore the data cannot be made available to the control system.
        '''(e10: TlySections_Depot_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsDepotAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsDepotAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The description field is mandatory.
        '''(e10:  TlySections_Description_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Description.
        '''(e10:  TlySections_Description_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The process has not been completed.
        '''The &apos;{0}&apos; section is not registered.
        '''(e10: TlySections_Edited_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsEditedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING
        '''The &apos;{0}&apos; section cannot be deleted since it is assigned to a rack position.
        '''(e10: TlySections_MsgBox_deleted_2).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBox2DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBox2DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The system will delete section &apos;{0}&apos;, which is assigned to a rack.
        '''The pallets in the rack will appear as having no location information on the screen. These pallets will have to be relocated.
        '''(e10: TlySections_MsgBox_deleted_3).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBox3DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBox3DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The section is already deleted. The section &apos;{0}&apos; disappears from the screen.
        '''(e10: TlySections_MsgBox_deleted_4).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBox4DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBox4DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The &apos;{0}&apos; section cannot be deleted since it is assigned to a platform.
        '''(e10:  TlyPlatforms_MsgBox_deleted_5_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBox5DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBox5DeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to change the section to the selected pallets to &apos;{0}&apos;?
        '''(e10: TlySections_MsgBox_confirma_2).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the {0} pallets to which section &apos;{1}&apos; is assigned to.
        '''(e10:  TlySections_MsgBox_confirma_1).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to delete the &apos;{0}&apos; section?
        '''(e10: TlySections_MsgBox_confirma).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to invalidate the &apos;{0}&apos; section?
        '''(e10: TlySections_MsgBox_confirma_deleted).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''The &apos;{0}&apos; section has been correctly deleted.
        '''(e10:   TlySections_MsgBoxSuccessDeleted_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INFORMATION
        '''Delete operation successful.
        '''(e10:   TlySections_MsgBoxSuccessDeleted_ALERT).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsMsgBoxSuccessDeletedAlert1() As String
            Get
                Return ResourceManager.GetString("TlySectionsMsgBoxSuccessDeletedAlert1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SECTIONS.
        '''(e10: TlySections_Name_FRM).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsNameFrm() As String
            Get
                Return ResourceManager.GetString("TlySectionsNameFrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''(e10: TlySections_Name_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsNameLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsNameLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The order field is mandatory.
        '''(e10: TlySections_Order_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsOrderAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsOrderAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Order.
        '''(e10: TlySections_Order_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsOrderLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsOrderLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Structure/Sections.
        '''(e10: TlySections_PathMenu_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The state field is mandatory.
        '''(e10: TlySections_State_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsStateAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsStateAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to WARNING.
        '''The section will be unavailable in the input processes based on the type of state selected.
        '''(e10: TlySections_State_Inactive_alert).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TlySectionsStateInactiveAlert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to State.
        '''(e10: TlySections_State_LBL).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionsStateLbl() As String
            Get
                Return ResourceManager.GetString("TlySectionsStateLbl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;A&apos;.
        '''(e10: TlySection_State_types_A_value).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionStateTypesAValue() As String
            Get
                Return ResourceManager.GetString("TlySectionStateTypesAValue", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &apos;I&apos;.
        '''(e10: TlySection_State_types_I_value).
        '''</summary>
        Friend Shared ReadOnly Property TlySectionStateTypesIValue() As String
            Get
                Return ResourceManager.GetString("TlySectionStateTypesIValue", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
