Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Partial Friend Class OutboundLang
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ElvoVan.OutboundLang", GetType(OutboundLang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Sobrescribe la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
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
        
        Friend Shared ReadOnly Property AppAddTls() As String
            Get
                Return ResourceManager.GetString("AppAddTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAddToListBtn() As String
            Get
                Return ResourceManager.GetString("AppAddToListBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppAssingTaskBtn() As String
            Get
                Return ResourceManager.GetString("AppAssingTaskBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBalancesLbl() As String
            Get
                Return ResourceManager.GetString("AppBalancesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBoxesBalancesLbl() As String
            Get
                Return ResourceManager.GetString("AppBoxesBalancesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBoxesLbl() As String
            Get
                Return ResourceManager.GetString("AppBoxesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppBoxexLbl() As String
            Get
                Return ResourceManager.GetString("AppBoxexLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCancelBtn() As String
            Get
                Return ResourceManager.GetString("AppCancelBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCancelOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppCancelOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCasesTls() As String
            Get
                Return ResourceManager.GetString("AppCasesTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCloseLpnBtn() As String
            Get
                Return ResourceManager.GetString("AppCloseLpnBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCodeLbl() As String
            Get
                Return ResourceManager.GetString("AppCodeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCollapseBtn() As String
            Get
                Return ResourceManager.GetString("AppCollapseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppConfigTls() As String
            Get
                Return ResourceManager.GetString("AppConfigTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCopyTls() As String
            Get
                Return ResourceManager.GetString("AppCopyTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCostCenterLbl() As String
            Get
                Return ResourceManager.GetString("AppCostCenterLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCreatedDateLbl() As String
            Get
                Return ResourceManager.GetString("AppCreatedDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCseComplete() As String
            Get
                Return ResourceManager.GetString("AppCseComplete", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCseModule() As String
            Get
                Return ResourceManager.GetString("AppCseModule", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppCustomerLbl() As String
            Get
                Return ResourceManager.GetString("AppCustomerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateDispatchLbl() As String
            Get
                Return ResourceManager.GetString("AppDateDispatchLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateLbl() As String
            Get
                Return ResourceManager.GetString("AppDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDateProcessLbl() As String
            Get
                Return ResourceManager.GetString("AppDateProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDeleteBtn() As String
            Get
                Return ResourceManager.GetString("AppDeleteBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDeleteTls() As String
            Get
                Return ResourceManager.GetString("AppDeleteTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDescription() As String
            Get
                Return ResourceManager.GetString("AppDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDgvRowCount() As String
            Get
                Return ResourceManager.GetString("AppDgvRowCount", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDispatchedByLbl() As String
            Get
                Return ResourceManager.GetString("AppDispatchedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDispatchReportTitleLbl() As String
            Get
                Return ResourceManager.GetString("AppDispatchReportTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppDocumentLbl() As String
            Get
                Return ResourceManager.GetString("AppDocumentLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppEachQtyLbl() As String
            Get
                Return ResourceManager.GetString("AppEachQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppEnrollmentDateLbl() As String
            Get
                Return ResourceManager.GetString("AppEnrollmentDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppErrorOnProcessMessage() As String
            Get
                Return ResourceManager.GetString("AppErrorOnProcessMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppExecBtn() As String
            Get
                Return ResourceManager.GetString("AppExecBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppExpiryDateLbl() As String
            Get
                Return ResourceManager.GetString("AppExpiryDateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppHourProcessLbl() As String
            Get
                Return ResourceManager.GetString("AppHourProcessLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInformationGrp() As String
            Get
                Return ResourceManager.GetString("AppInformationGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInvoiceCustomerLbl() As String
            Get
                Return ResourceManager.GetString("AppInvoiceCustomerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppInvoiceLbl() As String
            Get
                Return ResourceManager.GetString("AppInvoiceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLegalClientLbl() As String
            Get
                Return ResourceManager.GetString("AppLegalClientLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLoteLbl() As String
            Get
                Return ResourceManager.GetString("AppLoteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLotLbl() As String
            Get
                Return ResourceManager.GetString("AppLotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnDstLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnDstLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnLocationDstLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLocationDstLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnLocationSrcLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnLocationSrcLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppLpnSrcLbl() As String
            Get
                Return ResourceManager.GetString("AppLpnSrcLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxAlertTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxAlertTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxConfirmTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxConfirmTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppMsgBoxMessageTitle() As String
            Get
                Return ResourceManager.GetString("AppMsgBoxMessageTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNameLbl() As String
            Get
                Return ResourceManager.GetString("AppNameLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNeighborhoodLbl() As String
            Get
                Return ResourceManager.GetString("AppNeighborhoodLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNewTls() As String
            Get
                Return ResourceManager.GetString("AppNewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNoInvoiceLbl() As String
            Get
                Return ResourceManager.GetString("AppNoInvoiceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNoteLbl() As String
            Get
                Return ResourceManager.GetString("AppNoteLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOpenLpnBtn() As String
            Get
                Return ResourceManager.GetString("AppOpenLpnBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOpenTls() As String
            Get
                Return ResourceManager.GetString("AppOpenTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrder2Lbl() As String
            Get
                Return ResourceManager.GetString("AppOrder2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrder2NumberLbl() As String
            Get
                Return ResourceManager.GetString("AppOrder2NumberLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrders2Lbl() As String
            Get
                Return ResourceManager.GetString("AppOrders2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrdersLbl() As String
            Get
                Return ResourceManager.GetString("AppOrdersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOrdersPlanningTypeLbl() As String
            Get
                Return ResourceManager.GetString("AppOrdersPlanningTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppOutboundTypeLbl() As String
            Get
                Return ResourceManager.GetString("AppOutboundTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPackageDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("AppPackageDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPackaginLbl() As String
            Get
                Return ResourceManager.GetString("AppPackaginLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPackingAddTls() As String
            Get
                Return ResourceManager.GetString("AppPackingAddTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPackingLbl() As String
            Get
                Return ResourceManager.GetString("AppPackingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPhoneLbl() As String
            Get
                Return ResourceManager.GetString("AppPhoneLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPickingZoneTls() As String
            Get
                Return ResourceManager.GetString("AppPickingZoneTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPlacaLbl() As String
            Get
                Return ResourceManager.GetString("AppPlacaLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPriceLbl() As String
            Get
                Return ResourceManager.GetString("AppPriceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPrintBtn() As String
            Get
                Return ResourceManager.GetString("AppPrintBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPrintInvoiceLbl() As String
            Get
                Return ResourceManager.GetString("AppPrintInvoiceLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPrintTls() As String
            Get
                Return ResourceManager.GetString("AppPrintTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppProcessOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppProcessOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppProcessOrderTypeLbl() As String
            Get
                Return ResourceManager.GetString("AppProcessOrderTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppProgressLbl() As String
            Get
                Return ResourceManager.GetString("AppProgressLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppPurchaseOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppPurchaseOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQty1CsLbl() As String
            Get
                Return ResourceManager.GetString("AppQty1CsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQty1Lbl() As String
            Get
                Return ResourceManager.GetString("AppQty1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyAssignedLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyAssignedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyConfirmedLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyConfirmedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyDeliveryCsLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyDeliveryCsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyDeliveryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyEnlistedLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyEnlistedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyHandlingLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyHandlingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyOrdersLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyOrdersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyPackingLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyPackingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyRequestLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyRequestLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyReserverdLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyReserverdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyShippedLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyShippedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppQtyWavesLbl() As String
            Get
                Return ResourceManager.GetString("AppQtyWavesLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReceivedByLbl() As String
            Get
                Return ResourceManager.GetString("AppReceivedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference1Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference2Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference3Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference3Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppReference4Lbl() As String
            Get
                Return ResourceManager.GetString("AppReference4Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppRefreshBtn() As String
            Get
                Return ResourceManager.GetString("AppRefreshBtn", resourceCulture)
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
        
        Friend Shared ReadOnly Property AppSaveAndCloseBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveAndCloseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSaveBtn() As String
            Get
                Return ResourceManager.GetString("AppSaveBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSealLbl() As String
            Get
                Return ResourceManager.GetString("AppSealLbl", resourceCulture)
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
        
        Friend Shared ReadOnly Property AppSerialLbl() As String
            Get
                Return ResourceManager.GetString("AppSerialLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppServiceDateMinLbl() As String
            Get
                Return ResourceManager.GetString("AppServiceDateMinLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSkuLbl() As String
            Get
                Return ResourceManager.GetString("AppSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppSoldToLbl() As String
            Get
                Return ResourceManager.GetString("AppSoldToLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppStateLbl() As String
            Get
                Return ResourceManager.GetString("AppStateLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTotalQtyLbl() As String
            Get
                Return ResourceManager.GetString("AppTotalQtyLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTotalSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AppTotalSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTrackingNumberLbl() As String
            Get
                Return ResourceManager.GetString("AppTrackingNumberLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTransportOrderLbl() As String
            Get
                Return ResourceManager.GetString("AppTransportOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTreeCollapseBtn() As String
            Get
                Return ResourceManager.GetString("AppTreeCollapseBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTreeExpandBtn() As String
            Get
                Return ResourceManager.GetString("AppTreeExpandBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTruckTypeLbl() As String
            Get
                Return ResourceManager.GetString("AppTruckTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTypeManipulationLbl() As String
            Get
                Return ResourceManager.GetString("AppTypeManipulationLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTypeMaterialLbl() As String
            Get
                Return ResourceManager.GetString("AppTypeMaterialLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppTypeVolumetryLbl() As String
            Get
                Return ResourceManager.GetString("AppTypeVolumetryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnavailableResource() As String
            Get
                Return ResourceManager.GetString("AppUnavailableResource", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnistLbl() As String
            Get
                Return ResourceManager.GetString("AppUnistLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnits1Lbl() As String
            Get
                Return ResourceManager.GetString("AppUnits1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUnitsLbl() As String
            Get
                Return ResourceManager.GetString("AppUnitsLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUoMLbl() As String
            Get
                Return ResourceManager.GetString("AppUoMLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppUpdateBtn() As String
            Get
                Return ResourceManager.GetString("AppUpdateBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppValidateHasWarningsMessage() As String
            Get
                Return ResourceManager.GetString("AppValidateHasWarningsMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppViewBtn() As String
            Get
                Return ResourceManager.GetString("AppViewBtn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppViewTls() As String
            Get
                Return ResourceManager.GetString("AppViewTls", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppVolumenLbl() As String
            Get
                Return ResourceManager.GetString("AppVolumenLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppWeightLbl() As String
            Get
                Return ResourceManager.GetString("AppWeightLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskActiveTasksLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskActiveTasksLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAllLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskAllLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingDoItAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingDoItAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingDoItAndActiveAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingDoItAndActiveAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssingUserSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssingUserSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskAssinMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskAssinMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskDepotLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskDepotLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskFrmLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskIdLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskOnlyConnectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskOnlyConnectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskTerminalLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskTerminalLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTabTaskUsersLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTabTaskUsersLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskOwnerLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskOwnerLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskTypeLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTaskTypeSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTaskTypeSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskTlsSelectedLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskTlsSelectedLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUserLbl() As String
            Get
                Return ResourceManager.GetString("AssingTaskUserLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUserSelectedAlert() As String
            Get
                Return ResourceManager.GetString("AssingTaskUserSelectedAlert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssingTaskUsersGrp() As String
            Get
                Return ResourceManager.GetString("AssingTaskUsersGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudCreatedByLbl() As String
            Get
                Return ResourceManager.GetString("AudCreatedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudCreatedOnLbl() As String
            Get
                Return ResourceManager.GetString("AudCreatedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudModifiedByLbl() As String
            Get
                Return ResourceManager.GetString("AudModifiedByLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudModifiedOnLbl() As String
            Get
                Return ResourceManager.GetString("AudModifiedOnLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudVersionLbl() As String
            Get
                Return ResourceManager.GetString("AudVersionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CartonizacionCxsCajasForm() As String
            Get
                Return ResourceManager.GetString("CartonizacionCxsCajasForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CartonizacionCxsForm() As String
            Get
                Return ResourceManager.GetString("CartonizacionCxsForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CartonizacionCxsReportForm() As String
            Get
                Return ResourceManager.GetString("CartonizacionCxsReportForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CartonizacionCxsSaldosForm() As String
            Get
                Return ResourceManager.GetString("CartonizacionCxsSaldosForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipChippedAndCloseButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipChippedAndCloseButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipChippedSuccessfully() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipChippedSuccessfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipChippPartialButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipChippPartialButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipDescriptionLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormHeaderGroupGrp() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormHeaderGroupGrp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormPackingSlipLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormPackingSlipLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormPathMenuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormReceiveAndCloseButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormReceiveAndCloseButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormReceivePartialButton() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormReceivePartialButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipFormTitleLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipFormTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipIdLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipPrintLabels() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipPrintLabels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQtyDeliveryLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQtyDeliveryLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQtyTotalLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQtyTotalLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipQytOrderLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipQytOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipSkuLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipSkuLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipUomLbl() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipUomLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ConfirmPackingSlipWithoutReceived() As String
            Get
                Return ResourceManager.GetString("ConfirmPackingSlipWithoutReceived", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecOrderFrmLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecOrderFrmLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecOrderIdLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecOrderIdLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecOrderLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecOrderLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecOrderTitleLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecOrderTitleLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessAllHeightLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessAllHeightLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessBookingLbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessBookingLbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessField1Lbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessField1Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessField2Lbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessField2Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessField3Lbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessField3Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessField4Lbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessField4Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessField5Lbl() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessField5Lbl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessGrpFields() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessGrpFields", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessGrpHeight() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessGrpHeight", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CreateBookingEspecProcessGrpLane() As String
            Get
                Return ResourceManager.GetString("CreateBookingEspecProcessGrpLane", resourceCulture)
            End Get
        End Property
        
    End Class
End Namespace
