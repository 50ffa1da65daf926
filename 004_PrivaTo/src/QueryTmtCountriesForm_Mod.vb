Imports FensaLia

''' <summary>
''' Query of TmtCountries (TMT_COUNTRIES): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtCountriesForm_Mod
    Inherits QueryMaintenanceForm(Of TMT_COUNTRIES)

    Private TxtName As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' COU_ID is the key column. The grid type here is TMT_COUNTRIES itself, not a view type as
        ' in the other forms.
        MyBase.New(_ctx, "TmtCountries", "COU_ID")
        TxtName = AddText("TmtCountriesNameLbl")
        CmbState = AddState("TmtCountriesStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("COU_ID", "TmtCountriesIdLbl", GetType(Long), False)
        AddColumn("COU_CODE", "TmtCountriesCodeLbl", GetType(String), True)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of TMT_COUNTRIES)
        ' There is no owner or depot scoping here: only the name text and the state value filter
        ' the list. With no state selected, CStr gives Nothing.
        Return Service.TmtCountriesGetByFilter(TxtName.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count uses the same two filters as Query, so the total matches the paged rows.
        Return Service.TmtCountriesGetByFilterCount(TxtName.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' This checks before deleting. A refusal returns False and leaves the country in place;
        ' otherwise it deletes with the session user name and returns True.
        If Not Service.TmtCountriesEnabledToDeleted(Id) Then Return False
        Service.TmtCountriesDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtCountriesForm_Mod(ctx, Action, Row)
    End Function
End Class
