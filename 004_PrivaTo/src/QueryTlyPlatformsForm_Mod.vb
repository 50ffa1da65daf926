Imports FensaLia

''' <summary>
''' Query of TlyPlatforms (VLY_PLATFORMS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTlyPlatformsForm_Mod
    Inherits QueryMaintenanceForm(Of VLY_PLATFORMS_VO1)

    Private TxtDescription As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' Prefix "TlyPlatforms" for the keys; PTF_ID is the id delete reads.
        MyBase.New(_ctx, "TlyPlatforms", "PTF_ID")
        TxtDescription = AddText("TlyPlatformsDescriptionLbl")
        CmbState = AddState("TlyPlatformsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' PTF_ID and DPT_ID are hidden but kept in the rows for delete and the edit dialog.
        AddColumn("PTF_ID", "TlyPlatformsIdLbl", GetType(Long), False)
        AddColumn("PTF_CODE", "TlyPlatformsCodeLbl", GetType(String), True)
        AddColumn("PTF_DESCRIPTION", "TlyPlatformsDescriptionLbl", GetType(String), True)
        AddColumn("DPT_ID", "TmtDepotIdLbl", GetType(Long), False)
        AddColumn("DPT_CODE", "TmtDepotCodeLbl", GetType(String), True)
        AddColumn("DPT_NAME", "TmtDepotNameLbl", GetType(String), True)
        AddColumn("DPT_STATE", "TmtDepotStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VLY_PLATFORMS_VO1)
        ' This service takes description, state, then depot, in a different order from the lanes
        ' query.
        Return Service.TlyPlatformsGetByFilter(TxtDescription.Text, CStr(CmbState.SelectedValue), ctx.Depot.DPT_ID, Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Same three filters as Query, so the count matches its pages.
        Return Service.TlyPlatformsGetByFilterCount(TxtDescription.Text, CStr(CmbState.SelectedValue), ctx.Depot.DPT_ID)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The check returns a collection here, and any item in it blocks the delete.
        If Service.TlyPlatformsEnabledToDeleted(Id).Count > 0 Then Return False
        ' Soft delete under the current user's name; only reached when the check returned nothing.
        Service.TlyPlatformsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The same dialog serves create (Row Nothing) and edit.
        Return New CreateEditTlyPlatformsForm_Mod(ctx, Action, Row)
    End Function
End Class
