Imports FensaLia

''' <summary>
''' Query of TmtProviders (VMT_PROVIDERS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtProvidersForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_PROVIDERS_VO1)

    ''' <summary>
    ''' The name, contact, uid and state filters are read only when Query or Count runs.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtContact As TextBox
    Private TxtUid As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtProviders", "PRV_ID")
        TxtName = AddText("TmtProvidersNameLbl")
        TxtContact = AddText("TmtProvidersContactLbl")
        TxtUid = AddText("TmtProvidersUidLbl")
        CmbState = AddState("TmtProvidersStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("PRV_ID", "TmtProvidersIdLbl", GetType(Long), False)
        AddColumn("PRV_UID", "TmtProvidersUidLbl", GetType(String), True)
        AddColumn("PRV_NAME", "TmtProvidersNameLbl", GetType(String), True)
        AddColumn("PRV_CONTACT", "TmtProvidersContactLbl", GetType(String), True)
        AddColumn("PRV_CITY_ID", "TmtProvidersCityIdLbl", GetType(Long), False)
        AddColumn("PRV_ADDRESS", "TmtProvidersAddressLbl", GetType(String), True)
        AddColumn("PRV_PHONE1", "TmtProvidersPhone1Lbl", GetType(String), True)
        AddColumn("PRV_EMAIL", "TmtProvidersEmailLbl", GetType(String), True)
        AddColumn("PRV_STATE", "TmtProvidersStateLbl", GetType(String), True)
        AddColumn("CIT_NAME", "TmtCitiesNameLbl", GetType(String), True)
        ' PRV_OWNER_ID and OWN_NAME show the owner each provider belongs to.
        AddColumn("PRV_OWNER_ID", "TmtProvidersOwnerIdLbl", GetType(Long), False)
        AddColumn("OWN_NAME", "TmtOwnersNameLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_PROVIDERS_VO1)
        ' Scoped to the session's owner through ctx.Owner.OWN_ID. Paging values come before the
        ' four filters, while Count takes the filters directly after the owner id.
        Return Service.TmtProvidersGetByFilter(ctx.Owner.OWN_ID, Skip, Take, Sort, TxtName.Text, TxtContact.Text, TxtUid.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Count() As Long
        ' Count uses the same owner and filter values as Query, so the total agrees with the
        ' pages.
        Return Service.TmtProvidersGetCountByFilter(ctx.Owner.OWN_ID, TxtName.Text, TxtContact.Text, TxtUid.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A refused check returns False and keeps the provider. Otherwise it deletes with the
        ' session user name and returns True.
        If Not Service.TmtProvidersEnabledToDeleted(Id) Then Return False
        Service.TmtProvidersDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The dialog receives the session, action and row unchanged.
        Return New CreateEditTmtProvidersForm_Mod(ctx, Action, Row)
    End Function
End Class
