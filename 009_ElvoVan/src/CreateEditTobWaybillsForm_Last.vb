' Sets up the form for creating or editing a waybill. It stores the security context and action,
' then builds one ContextOutbound shared by every data-access object. It picks the record to work
' on from the action. InitializeComponent runs first so controls exist before SetResources runs at
' the end.
Imports System.ComponentModel
Imports ElvoVan.TobWayBillsDao
Imports ElvoVan.TobWaybillsPaimentTypesDao
Imports ElvoVan.TinPackingSlipDao
Imports ElvoVan.TmtCustomersDao
Imports ElvoVan.TobOutboundOrdersDao
Imports ElvoVan.TmtStoresDao
Imports ElvoVan.TobOutboundDetOrdersDao
Imports ElvoVan.TmtOwnersDao
Imports ElvoVan.TmtCitiesDao
Imports ElvoVan.TmtPlantsDao
Imports ElvoVan.TobWayBillsLinesDao
Imports ElvoVan.TobWaybillsContentTypesDao


Partial Public Class CreateEditTobWaybillsForm_Last
    Inherits System.Windows.Forms.Form

    Public TobOutboundDetOrdersDao As TobOutboundDetOrdersDao
    Private hCaseTypes As New Hashtable
    Private dr As DialogResult
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, Optional ByVal _o As VOB_WAYBILLS_VO1 = Nothing)

        InitializeComponent()

        ctx = _ctx
        Me.Action = Action
        ' Every DAO below receives this same context instance, so they all work through one
        ' context.
        Context = New ContextOutbound
        Me.TmtStoresDao = New TmtStoresDao(Context)
        Me.TmtOwnersDao = New TmtOwnersDao(Context)
        Me.TmtPlantsDao = New TmtPlantsDao(Context)
        Me.TmtCitiesDao = New TmtCitiesDao(Context)
        Me.TmtStoresDao = New TmtStoresDao(Context)
        Me.TmtCustomersDao = New TmtCustomersDao(Context)
        Me.TinPackingSlipDao = New TinPackingSlipDao(Context)
        Me.TobWayBillsLinesDao = New TobWayBillsLinesDao(Context)
        Me.TobWayBillsDao = New TobWayBillsDao(Context)
        Me.TobWayBillsPaimentTypesDao = New TobWaybillsPaimentTypesDao(Context)
        Me.TobWayBillsContentTypesDao = New TobWaybillsContentTypesDao(Context)
        Me.TobOutboundOrdersDao = New TobOutboundOrdersDao(Context)
        oWayBills = New TOB_WAYBILLS
        ' CREAR starts from an empty record, and EDITAR uses the caller's _o, which defaults to
        ' Nothing; any other action leaves o unassigned here.
        Select Case Action
            Case Util.ActionForm.CREAR
                Me.o = New VOB_WAYBILLS_VO1
            Case Util.ActionForm.EDITAR
                Me.o = _o
        End Select
        Flat = False


        ' Runs last, after the fields above are set.
        Me.SetResources()


    End Sub
End Class
