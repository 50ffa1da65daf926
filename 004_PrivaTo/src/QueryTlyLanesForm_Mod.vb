Imports FensaLia

''' <summary>
''' Query of TlyLanes (VLY_LANES_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTlyLanesForm_Mod
    Inherits QueryMaintenanceForm(Of VLY_LANES_VO1)

    ''' <summary>
    ''' The filter controls, created in the constructor, so they exist before Load and before any
    ''' Query or Count.
    ''' </summary>
    Private TxtDescription As TextBox
    Private CmbSection As ComboBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' "TlyLanes" selects the keys TlyLanesNameFrm, TlyLanesTitleQueryLbl, TlyLanesPathMenuLbl
        ' and TlyLanesMsgBoxDeletedAlert. Delete reads LAN_ID.
        MyBase.New(_ctx, "TlyLanes", "LAN_ID")
        TxtDescription = AddText("TlyLanesDescriptionLbl")
        ' Lists only the sections of the context's depot, with SEC_ID as the value the queries
        ' pass on.
        CmbSection = AddCombo("TlySectionsNameLbl", Service.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing), "SEC_DESCRIPTION", "SEC_ID")
        CmbState = AddState("TlyLanesStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' Hidden id columns stay in the grid rows, so delete finds LAN_ID and the edit dialog gets
        ' them in Row.
        AddColumn("LAN_ID", "TlyLanesIdLbl", GetType(Long), False)
        AddColumn("LAN_CODE", "TlyLanesCodeLbl", GetType(String), True)
        AddColumn("LAN_DESCRIPTION", "TlyLanesDescriptionLbl", GetType(String), True)
        AddColumn("LAN_SECTION_ID", "TlyLanesSectionIdLbl", GetType(Long), False)
        AddColumn("LAN_TYPE", "TlyLanesTypeLbl", GetType(String), True)
        AddColumn("LAN_ORDER", "TlyLanesOrderLbl", GetType(Long), True)
        AddColumn("LAN_STATE", "TlyLanesStateLbl", GetType(String), True)
        AddColumn("SEC_CODE", "TlySectionsCodeLbl", GetType(String), True)
        AddColumn("SEC_DESCRIPTION", "TlySectionsDescriptionLbl", GetType(String), True)
        AddColumn("SEC_TYPE", "TlySectionsTypeLbl", GetType(String), True)
        AddColumn("SEC_ORDER", "TlySectionsOrderLbl", GetType(Short), True)
        AddColumn("SEC_STATE", "TlySectionsStateLbl", GetType(String), True)
        AddColumn("DPT_ID", "TmtDepotIdLbl", GetType(Long), False)
        AddColumn("DPT_CODE", "TmtDepotCodeLbl", GetType(String), True)
        AddColumn("DPT_NAME", "TmtDepotNameLbl", GetType(String), True)
        AddColumn("DPT_STATE", "TmtDepotStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VLY_LANES_VO1)
        ' CLng of a Nothing SelectedValue gives 0, so no chosen section is passed as 0.
        Return Service.TlyLanesGetByFilter(ctx.Depot.DPT_ID, TxtDescription.Text, CLng(CmbSection.SelectedValue), Nothing, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Same filters as Query without paging, so the total matches the pages.
        Return Service.TlyLanesGetByFilterCount(ctx.Depot.DPT_ID, TxtDescription.Text, CLng(CmbSection.SelectedValue), Nothing, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A False check keeps the row. The base form then shows TlyLanesMsgBoxDeletedAlert.
        If Not Service.TlyLanesEnabledToDeleted(Id) Then Return False
        ' The soft delete is recorded under the current user's name.
        Service.TlyLanesDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTlyLanesForm_Mod(ctx, Action, Row)
    End Function
End Class
