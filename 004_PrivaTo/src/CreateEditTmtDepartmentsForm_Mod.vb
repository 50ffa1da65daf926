Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_DEPARTMENTS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtDepartmentsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_DEPARTMENTS)

    ''' <summary>
    ''' The country combo comes from TmtCountriesGetCList(Nothing) and stores COU_ID into
    ''' DEP_COUNTRY_ID. Country, code, name and state are all required.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtDepartments")
        AddCombo("DEP_COUNTRY_ID", "TmtCountriesNameLbl", Service.TmtCountriesGetCList(Nothing), "COU_NAME", "COU_ID", True)
        AddText("DEP_CODE", "TmtDepartmentsCodeLbl", True)
        AddText("DEP_NAME", "TmtDepartmentsNameLbl", True)
        AddState("DEP_STATE", "TmtDepartmentsStateLbl")
    End Sub

    ''' <summary>
    ''' Codes are unique within a country. A department found with the same country and code but
    ''' another DEP_ID is reported.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtDepartmentsGetByCodeAndCountry(Entity.DEP_COUNTRY_ID, Entity.DEP_CODE)
        If o IsNot Nothing AndAlso o.DEP_ID <> Entity.DEP_ID Then Return Util.GetResxMessage("TmtDepartmentsCodeDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' No owner or depot is stamped; the entity is saved as edited.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtDepartmentsCreate(Entity, ctx.UserName) Else Service.TmtDepartmentsUpdate(Entity, ctx.UserName)
    End Sub
End Class
