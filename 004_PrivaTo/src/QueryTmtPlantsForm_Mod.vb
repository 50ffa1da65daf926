Imports FensaLia

''' <summary>
''' Query of TmtPlants (VMT_PLANTS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtPlantsForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_PLANTS_VO1)

    ''' <summary>
    ''' The name, contact and state filters are read at each Query and Count call.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtContact As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtPlants", "PLT_ID")
        TxtName = AddText("TmtPlantsNameLbl")
        TxtContact = AddText("TmtPlantsContactLbl")
        CmbState = AddState("TmtPlantsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' PLT_ID matches the key passed to MyBase.New.
        AddColumn("PLT_ID", "TmtPlantsIdLbl", GetType(Long), False)
        AddColumn("PLT_CODE", "TmtPlantsCodeLbl", GetType(String), True)
        AddColumn("PLT_NAME", "TmtPlantsNameLbl", GetType(String), True)
        AddColumn("PLT_CONTACT", "TmtPlantsContactLbl", GetType(String), True)
        ' PLT_CITY_ID links the plant to a city. The city, department and country columns that
        ' follow come with each row of VMT_PLANTS_VO1.
        AddColumn("PLT_CITY_ID", "TmtPlantsCityIdLbl", GetType(Long), False)
        AddColumn("PLT_ADDRESS", "TmtPlantsAddressLbl", GetType(String), True)
        AddColumn("PLT_PHONE1", "TmtPlantsPhone1Lbl", GetType(String), True)
        AddColumn("PLT_PHONE2", "TmtPlantsPhone2Lbl", GetType(String), True)
        AddColumn("PLT_EMAIL", "TmtPlantsEmailLbl", GetType(String), True)
        AddColumn("PLT_STATE", "TmtPlantsStateLbl", GetType(String), True)
        ' The location columns run from city to department to country, each with its code, name
        ' and state, plus the department and country ids added with False.
        AddColumn("CIT_CODE", "TmtCitiesCodeLbl", GetType(String), True)
        AddColumn("CIT_NAME", "TmtCitiesNameLbl", GetType(String), True)
        AddColumn("CIT_STATE", "TmtCitiesStateLbl", GetType(String), True)
        AddColumn("DEP_ID", "TmtDepartmentsIdLbl", GetType(Long), False)
        AddColumn("DEP_CODE", "TmtDepartmentsCodeLbl", GetType(String), True)
        AddColumn("DEP_NAME", "TmtDepartmentsNameLbl", GetType(String), True)
        AddColumn("DEP_STATE", "TmtDepartmentsStateLbl", GetType(String), True)
        AddColumn("COU_ID", "TmtCountriesIdLbl", GetType(Long), False)
        AddColumn("COU_CODE", "TmtCountriesCodeLbl", GetType(String), True)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_PLANTS_VO1)
        ' Three literal zeros lead the arguments, with no owner or depot from ctx. Count repeats
        ' them so that the total matches the pages.
        Return Service.TmtPlantsGetByFilter(0, 0, 0, TxtName.Text, TxtContact.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' The filter values here must stay in step with Query: the three zeros, then name, contact
        ' and state.
        Return Service.TmtPlantsGetByFilterCount(0, 0, 0, TxtName.Text, TxtContact.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A failed check returns False without deleting. A passing check deletes with the session
        ' user name and returns True.
        If Not Service.TmtPlantsEnabledToDeleted(Id) Then Return False
        Service.TmtPlantsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The dialog receives the session, action and row unchanged.
        Return New CreateEditTmtPlantsForm_Mod(ctx, Action, Row)
    End Function
End Class
