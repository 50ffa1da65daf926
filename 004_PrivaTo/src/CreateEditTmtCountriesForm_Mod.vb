Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_COUNTRIES (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCountriesForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_COUNTRIES)

    ''' <summary>
    ''' Code and name are required text fields, and state is required.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCountries")
        AddText("COU_CODE", "TmtCountriesCodeLbl", True)
        AddText("COU_NAME", "TmtCountriesNameLbl", True)
        AddState("COU_STATE", "TmtCountriesStateLbl")
    End Sub

    ''' <summary>
    ''' The code is looked up across all countries, with no owner or depot, so it must be unique
    ''' overall.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtCountriesGetByCode(Entity.COU_CODE)
        If o IsNot Nothing AndAlso o.COU_ID <> Entity.COU_ID Then Return Util.GetResxMessage("TmtCountriesCodeDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' The entity is passed as edited, with no stamping.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtCountriesCreate(Entity, ctx.UserName) Else Service.TmtCountriesUpdate(Entity, ctx.UserName)
    End Sub
End Class
