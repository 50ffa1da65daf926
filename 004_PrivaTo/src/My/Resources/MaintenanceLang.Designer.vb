Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Partial Friend Class MaintenanceLang
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PrivaTo.MaintenanceLang", GetType(MaintenanceLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property AppAcceptBtn() As String
            Get
                Return ResourceManager.GetString("AppAcceptBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAllocateLbl() As String
            Get
                Return ResourceManager.GetString("AppAllocateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBackBtn() As String
            Get
                Return ResourceManager.GetString("AppBackBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCategoryLbl() As String
            Get
                Return ResourceManager.GetString("AppCategoryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppChangeBtn() As String
            Get
                Return ResourceManager.GetString("AppChangeBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCheckInTls() As String
            Get
                Return ResourceManager.GetString("AppCheckInTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCheckOutTls() As String
            Get
                Return ResourceManager.GetString("AppCheckOutTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCodeLbl() As String
            Get
                Return ResourceManager.GetString("AppCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppContainerLbl() As String
            Get
                Return ResourceManager.GetString("AppContainerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCreateBtn() As String
            Get
                Return ResourceManager.GetString("AppCreateBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDeleteTls() As String
            Get
                Return ResourceManager.GetString("AppDeleteTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("AppDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDownRowLbl() As String
            Get
                Return ResourceManager.GetString("AppDownRowLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppEdifactLbl() As String
            Get
                Return ResourceManager.GetString("AppEdifactLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppEditBtn() As String
            Get
                Return ResourceManager.GetString("AppEditBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLinkBtn() As String
            Get
                Return ResourceManager.GetString("AppLinkBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLoadBtn() As String
            Get
                Return ResourceManager.GetString("AppLoadBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMobileDeviceLbl() As String
            Get
                Return ResourceManager.GetString("AppMobileDeviceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNameLbl() As String
            Get
                Return ResourceManager.GetString("AppNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNewTls() As String
            Get
                Return ResourceManager.GetString("AppNewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNextBtn() As String
            Get
                Return ResourceManager.GetString("AppNextBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOpenTls() As String
            Get
                Return ResourceManager.GetString("AppOpenTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPeriodBtn() As String
            Get
                Return ResourceManager.GetString("AppPeriodBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPrintTls() As String
            Get
                Return ResourceManager.GetString("AppPrintTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQaStateLbl() As String
            Get
                Return ResourceManager.GetString("AppQaStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReviewBtn() As String
            Get
                Return ResourceManager.GetString("AppReviewBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppRowCountLbl() As String
            Get
                Return ResourceManager.GetString("AppRowCountLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSaveBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSearchBtn() As String
            Get
                Return ResourceManager.GetString("AppSearchBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSelectBtn() As String
            Get
                Return ResourceManager.GetString("AppSelectBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppStrategiesLbl() As String
            Get
                Return ResourceManager.GetString("AppStrategiesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTaskLbl() As String
            Get
                Return ResourceManager.GetString("AppTaskLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTrailerPlateLbl() As String
            Get
                Return ResourceManager.GetString("AppTrailerPlateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnlinkBtn() As String
            Get
                Return ResourceManager.GetString("AppUnlinkBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUpRowLbl() As String
            Get
                Return ResourceManager.GetString("AppUpRowLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateCodeAlert() As String
            Get
                Return ResourceManager.GetString("AppValidateCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("AppValidateDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateNameAlert() As String
            Get
                Return ResourceManager.GetString("AppValidateNameAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateTls() As String
            Get
                Return ResourceManager.GetString("AppValidateTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppViewTls() As String
            Get
                Return ResourceManager.GetString("AppViewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl100ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl100ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl200ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl200ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Ddl50ValuesName() As String
            Get
                Return ResourceManager.GetString("Ddl50ValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlAllValuesName() As String
            Get
                Return ResourceManager.GetString("DdlAllValuesName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlFirstValueId() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueId", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DdlFirstValueName() As String
            Get
                Return ResourceManager.GetString("DdlFirstValueName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property InterfaceNotAllowedAlert() As String
            Get
                Return ResourceManager.GetString("InterfaceNotAllowedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LblFilterResults() As String
            Get
                Return ResourceManager.GetString("LblFilterResults", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsFindLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsNameFrm() As String
            Get
                Return ResourceManager.GetString("TinUomsNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsNameLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsStateAlert() As String
            Get
                Return ResourceManager.GetString("TinUomsStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsStateLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TinUomsTypeLbl() As String
            Get
                Return ResourceManager.GetString("TinUomsTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlRackTypeCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlRackTypeCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlSupplyAreasSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlSupplyAreasSectionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasFindLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasNameAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasNameAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasSectionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputAreasTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyInputAreasTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyInputNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyInputNameDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLaneMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyLaneMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyLanesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyLanesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyLanesNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesOrderAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesOrderAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesOrderLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesSectionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTypeAlert() As String
            Get
                Return ResourceManager.GetString("TlyLanesTypeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTypeLbl() As String
            Get
                Return ResourceManager.GetString("TlyLanesTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTypeSValue() As String
            Get
                Return ResourceManager.GetString("TlyLanesTypeSValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyLanesTypeWValue() As String
            Get
                Return ResourceManager.GetString("TlyLanesTypeWValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasFindLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasFindLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasNameAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasNameAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasSecondRoundAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasSecondRoundAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasSecondRoundLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasSecondRoundLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasSectionAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasSectionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingAreasTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingAreasTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPickingNameDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPickingtAreasFindPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyPickingtAreasFindPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasDepotAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasDepotAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasDepotLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasDepotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasDescriptionAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasMsgBoxSuccessDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasMsgBoxSuccessDeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasNameFrm() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasNameFrm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasNameLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreassMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreassMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasStateAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasStateAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasStateInactiveAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasStateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasTitleCreateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasTitleEditLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsAreasTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsAreasTitleQueryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsBValue() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsBValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsChangePlatformAreasAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsChangePlatformAreasAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsCodeAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsCodeAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsCodeDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsCodeDuplicatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsCodeLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsCreatedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsEditedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsEValue() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsEValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsGrp() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsIdLbl() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsMsgBox1DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBox1DeletedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TlyPlatformsMsgBox2DeletedAlert() As String
            Get
                Return ResourceManager.GetString("TlyPlatformsMsgBox2DeletedAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
