Imports FensaLia

''' <summary>
''' Query of TlyTrafficAreas (VLY_TRAFFIC_AREAS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTlyTrafficAreasForm_Mod
    Inherits QueryMaintenanceForm(Of VLY_TRAFFIC_AREAS_VO1)

    ''' <summary>
    ''' Query and Count read this box's Text each time they run, so a change takes effect on the
    ''' next load, and the grid and its total use the same text.
    ''' </summary>
    Private TxtName As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TlyTrafficAreas", "TRA_ID")
        TxtName = AddText("TlyTrafficAreasDescriptionLbl")
        CmbState = AddState("TlyTrafficAreasStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' TRA_ID matches the key column passed to MyBase.New above. The id columns are added with
        ' False as the last argument, while the text columns get True.
        AddColumn("TRA_ID", "TlyTrafficAreasIdLbl", GetType(Long), False)
        AddColumn("TRA_CODE", "TlyTrafficAreasCodeLbl", GetType(String), True)
        AddColumn("TRA_DESCRIPTION", "TlyTrafficAreasDescriptionLbl", GetType(String), True)
        AddColumn("DPT_ID", "TmtDepotIdLbl", GetType(Long), False)
        AddColumn("DPT_NAME", "TmtDepotNameLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VLY_TRAFFIC_AREAS_VO1)
        ' Scoped to the session's depot through ctx.Depot.DPT_ID. When no state is selected,
        ' CStr(Nothing) passes Nothing rather than a string.
        Return Service.TlyTrafficAreasGetByFilter(ctx.Depot.DPT_ID, 0, TxtName.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count must pass the same filter values as Query, including the literal 0 and the depot
        ' id. Otherwise the total would not describe the pages being shown.
        Return Service.TlyTrafficAreasGetByFilterCount(ctx.Depot.DPT_ID, 0, TxtName.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' When the service refuses the delete, this returns False and deletes nothing. Otherwise
        ' the delete runs with the session user name and the method returns True; any exception
        ' from the delete propagates.
        If Not Service.TlyTrafficAreasEnabledToDeleted(Id) Then Return False
        Service.TlyTrafficAreasDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTlyTrafficAreasForm_Mod(ctx, Action, Row)
    End Function
End Class
