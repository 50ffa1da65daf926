Imports FensaLia

''' <summary>
''' Query of TmtOwners (VMT_OWNERS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtOwnersForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_OWNERS_VO1)

    ''' <summary>
    ''' The name, contact, uid and state filters are all read when Query or Count runs.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtContact As TextBox
    Private TxtUid As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtOwners", "OWN_ID")
        TxtName = AddText("TmtOwnersNameLbl")
        TxtContact = AddText("TmtOwnersContactLbl")
        TxtUid = AddText("TmtOwnersUidLbl")
        CmbState = AddState("TmtOwnersStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' The columns are listed in alphabetical order of field name, not in the order the grid
        ' needs them. The city, department and country fields come with each owner row of
        ' VMT_OWNERS_VO1.
        AddColumn("CIT_CODE", "TmtCitiesCodeLbl", GetType(String), True)
        AddColumn("CIT_NAME", "TmtCitiesNameLbl", GetType(String), True)
        AddColumn("CIT_STATE", "TmtCitiesStateLbl", GetType(String), True)
        ' COUNT_DEPOTS is typed Long, while the count column in the printer-users form uses
        ' Decimal. The type given here should agree with what the view returns for that field.
        AddColumn("COUNT_DEPOTS", "TmtOwnersDepotsLbl", GetType(Long), True)
        AddColumn("COU_CODE", "TmtCountriesCodeLbl", GetType(String), True)
        AddColumn("COU_ID", "TmtCountriesIdLbl", GetType(Long), False)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
        AddColumn("DEP_CODE", "TmtDepartmentsCodeLbl", GetType(String), True)
        AddColumn("DEP_ID", "TmtDepartmentsIdLbl", GetType(Long), False)
        AddColumn("DEP_NAME", "TmtDepartmentsNameLbl", GetType(String), True)
        AddColumn("DEP_STATE", "TmtDepartmentsStateLbl", GetType(String), True)
        AddColumn("OWN_ADDRESS", "TmtOwnersAddressLbl", GetType(String), True)
        AddColumn("OWN_CITY_ID", "TmtOwnersCityIdLbl", GetType(Long), False)
        AddColumn("OWN_CONTACT", "TmtOwnersContactLbl", GetType(String), True)
        AddColumn("OWN_EMAIL", "TmtOwnersEmailLbl", GetType(String), True)
        ' OWN_ID, the key passed to MyBase.New, is added with False, like the other id columns in
        ' this list.
        AddColumn("OWN_ID", "TmtOwnersIdLbl", GetType(Long), False)
        AddColumn("OWN_NAME", "TmtOwnersNameLbl", GetType(String), True)
        AddColumn("OWN_PCL", "TmtOwnersPclLbl", GetType(String), True)
        AddColumn("OWN_PHONE1", "TmtOwnersPhone1Lbl", GetType(String), True)
        AddColumn("OWN_PHONE2", "TmtOwnersPhone2Lbl", GetType(String), True)
        AddColumn("OWN_STATE", "TmtOwnersStateLbl", GetType(String), True)
        AddColumn("OWN_UID", "TmtOwnersUidLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_OWNERS_VO1)
        ' There is no owner or depot scoping; only the four filter values apply. Paging values
        ' lead the argument list here, and Count below omits them.
        Return Service.TmtOwnersGetByFilter(Skip, Take, Sort, TxtName.Text, TxtContact.Text, TxtUid.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Count() As Long
        ' Count passes name, contact, uid and state in the same order as Query, so both calls
        ' filter alike.
        Return Service.TmtOwnersGetCountByFilter(TxtName.Text, TxtContact.Text, TxtUid.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A refused check returns False and keeps the owner. Otherwise the delete runs with the
        ' session user name and the method returns True.
        If Not Service.TmtOwnersEnabledToDeleted(Id) Then Return False
        Service.TmtOwnersDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The dialog receives the session, action and row unchanged.
        Return New CreateEditTmtOwnersForm_Mod(ctx, Action, Row)
    End Function
End Class
