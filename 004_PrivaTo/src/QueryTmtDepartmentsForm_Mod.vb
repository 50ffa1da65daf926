Imports FensaLia

''' <summary>
''' Query of TmtDepartments (VMT_DEPARTMENTS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtDepartmentsForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_DEPARTMENTS_VO1)

    Private TxtName As TextBox
    ''' <summary>
    ''' CmbCountry is filled once in the constructor. Countries added later appear only when a new
    ''' instance of this form is built.
    ''' </summary>
    Private CmbCountry As ComboBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtDepartments", "DEP_ID")
        TxtName = AddText("TmtDepartmentsNameLbl")
        ' The combo is loaded from TmtCountriesGetCList(Nothing), with COU_NAME and COU_ID given
        ' as its two field names. Query and Count read its SelectedValue through CLng, so that
        ' value must convert to a Long.
        CmbCountry = AddCombo("TmtCountriesNameLbl", Service.TmtCountriesGetCList(Nothing), "COU_NAME", "COU_ID")
        CmbState = AddState("TmtDepartmentsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("DEP_ID", "TmtDepartmentsIdLbl", GetType(Long), False)
        AddColumn("DEP_CODE", "TmtDepartmentsCodeLbl", GetType(String), True)
        AddColumn("DEP_NAME", "TmtDepartmentsNameLbl", GetType(String), True)
        AddColumn("DEP_STATE", "TmtDepartmentsStateLbl", GetType(String), True)
        ' DEP_COUNTRY_ID links each department to the country whose name and state fill the next
        ' two columns.
        AddColumn("DEP_COUNTRY_ID", "TmtDepartmentsCountryIdLbl", GetType(Long), False)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_DEPARTMENTS_VO1)
        ' With no country selected, CLng(Nothing) gives 0 and CStr(Nothing) gives Nothing;
        ' whatever the service does with those values decides the rows returned.
        Return Service.TmtDepartmentsGetByFilter(CLng(CmbCountry.SelectedValue), TxtName.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count passes the same country, name and state values as Query, so the total matches the
        ' pages.
        Return Service.TmtDepartmentsGetByFilterCount(CLng(CmbCountry.SelectedValue), TxtName.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A refused check returns False without deleting. Otherwise the delete runs with the
        ' session user name and the method returns True.
        If Not Service.TmtDepartmentsEnabledToDeleted(Id) Then Return False
        Service.TmtDepartmentsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtDepartmentsForm_Mod(ctx, Action, Row)
    End Function
End Class
