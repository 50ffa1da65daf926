Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_PROVIDERS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtProvidersForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_PROVIDERS)

    ''' <summary>
    ''' The third argument `True` is passed only for the UID, name and city fields; the contact,
    ''' address, phone, email and state fields omit it.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtProviders")
        AddText("PRV_UID", "TmtProvidersUidLbl", True)
        AddText("PRV_NAME", "TmtProvidersNameLbl", True)
        AddText("PRV_CONTACT", "TmtProvidersContactLbl")
        AddCombo("PRV_CITY_ID", "TmtCitiesNameLbl", Service.TmtCitiesGetCList(0, "I"), "CIT_NAME", "CIT_ID", True)
        AddText("PRV_ADDRESS", "TmtProvidersAddressLbl")
        AddText("PRV_PHONE1", "TmtProvidersPhone1Lbl")
        AddText("PRV_EMAIL", "TmtProvidersEmailLbl")
        AddState("PRV_STATE", "TmtProvidersStateLbl")
    End Sub

    ''' <summary>
    ''' Returns an empty string when every rule passes, otherwise the message of the first failing
    ''' rule. The checks run in order: email format, phone format, then UID uniqueness. An empty
    ''' email or phone skips its format check.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        If Not String.IsNullOrEmpty(Entity.PRV_EMAIL) AndAlso Not Util.ValidateEmail(Entity.PRV_EMAIL) Then Return Util.GetResxMessage("TmtProvidersEmailAlert")
        If Not String.IsNullOrEmpty(Entity.PRV_PHONE1) AndAlso Not Util.ValidatePhone(Entity.PRV_PHONE1) Then Return Util.GetResxMessage("TmtProvidersPhone1Alert")
        ' The UID lookup is limited to the current owner, so a provider of another owner with the
        ' same UID does not count as a duplicate.
        Dim o = Service.TmtProvidersGetByUid(Entity.PRV_UID, ctx.Owner.OWN_ID)
        ' A match with the same PRV_ID is the row being edited. When editing provider 5, a lookup
        ' that returns provider 5 passes, while one that returns provider 7 is a duplicate.
        If o IsNot Nothing AndAlso o.PRV_ID <> Entity.PRV_ID Then Return Util.GetResxMessage("TmtProvidersUidDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The owner is set from the session on both create and update, matching the owner used by
        ' the UID check in CheckRules.
        Entity.PRV_OWNER_ID = ctx.Owner.OWN_ID
        If Action = Util.ActionForm.CREAR Then Service.TmtProvidersCreate(Entity, ctx.UserName) Else Service.TmtProvidersUpdate(Entity, ctx.UserName)
    End Sub
End Class
