Imports FensaLia

''' <summary>
''' Query of TmtCities (VMT_CITIES_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtCitiesForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_CITIES_VO1)

    ''' <summary>
    ''' All three filters are read only when Query or Count runs, not when they change.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtCode As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtCities", "CIT_ID")
        TxtName = AddText("TmtCitiesNameLbl")
        TxtCode = AddText("TmtCitiesCodeLbl")
        CmbState = AddState("TmtCitiesStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' CIT_ID matches the key column passed to MyBase.New.
        AddColumn("CIT_ID", "TmtCitiesIdLbl", GetType(Long), False)
        AddColumn("CIT_CODE", "TmtCitiesCodeLbl", GetType(String), True)
        AddColumn("CIT_NAME", "TmtCitiesNameLbl", GetType(String), True)
        AddColumn("CIT_ZIP_CODE", "TmtCitiesZipCodeLbl", GetType(String), True)
        AddColumn("CIT_STATE", "TmtCitiesStateLbl", GetType(String), True)
        ' The department and country columns come with each city row of VMT_CITIES_VO1, so the
        ' grid can show the parent names without further calls.
        AddColumn("CIT_DEP_ID", "TmtCitiesDepIdLbl", GetType(Long), False)
        AddColumn("DEP_NAME", "TmtDepartmentsNameLbl", GetType(String), True)
        AddColumn("DEP_STATE", "TmtDepartmentsStateLbl", GetType(String), True)
        AddColumn("COU_ID", "TmtCountriesIdLbl", GetType(Long), False)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_CITIES_VO1)
        ' In the service's argument order the code filter follows the state, unlike the order in
        ' which the filters were added. It is preceded by two literal zeros, which Count repeats.
        Return Service.TmtCitiesGetByFilter(0, 0, TxtName.Text, CStr(CmbState.SelectedValue), TxtCode.Text, Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count takes the same filters as Query without the paging values, so the total and the
        ' pages agree.
        Return Service.TmtCitiesGetByFilterCount(0, 0, TxtName.Text, CStr(CmbState.SelectedValue), TxtCode.Text)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The delete runs only when the eligibility check passes. On a refusal the method returns
        ' False and the row stays.
        If Not Service.TmtCitiesEnabledToDeleted(Id) Then Return False
        Service.TmtCitiesDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtCitiesForm_Mod(ctx, Action, Row)
    End Function
End Class
