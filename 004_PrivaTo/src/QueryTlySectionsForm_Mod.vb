Imports FensaLia

''' <summary>
''' Query of TlySections (VLY_SECTIONS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTlySectionsForm_Mod
    Inherits QueryMaintenanceForm(Of VLY_SECTIONS_VO1)

    Private TxtDescription As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' Prefix "TlySections" for the language keys; SEC_ID is read on delete.
        MyBase.New(_ctx, "TlySections", "SEC_ID")
        TxtDescription = AddText("TlySectionsDescriptionLbl")
        CmbState = AddState("TlySectionsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' SEC_ID and SEC_DEPOT_ID are hidden but kept for delete and the edit dialog.
        AddColumn("SEC_ID", "TlySectionsIdLbl", GetType(Long), False)
        AddColumn("SEC_CODE", "TlySectionsCodeLbl", GetType(String), True)
        AddColumn("SEC_DESCRIPTION", "TlySectionsDescriptionLbl", GetType(String), True)
        AddColumn("SEC_DEPOT_ID", "TlySectionsDepotIdLbl", GetType(Long), False)
        AddColumn("SEC_TYPE", "TlySectionsTypeLbl", GetType(String), True)
        AddColumn("SEC_ORDER", "TlySectionsOrderLbl", GetType(Long), True)
        AddColumn("SEC_STATE", "TlySectionsStateLbl", GetType(String), True)
        AddColumn("DPT_NAME", "TmtDepotNameLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VLY_SECTIONS_VO1)
        ' The second argument is a fixed 0, not a value from ctx or a filter; Count passes the
        ' same 0.
        Return Service.TlySectionsGetByFilter(TxtDescription.Text, 0, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Same filters as Query, so the total fits the pages.
        Return Service.TlySectionsGetByFilterCount(TxtDescription.Text, 0, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' Any item returned by the check blocks the delete.
        If Service.TlySectionsEnabledToDeleted(Id).Count > 0 Then Return False
        Service.TlySectionsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The same dialog serves create (Row Nothing) and edit.
        Return New CreateEditTlySectionsForm_Mod(ctx, Action, Row)
    End Function
End Class
