Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_CUSTOMERS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCustomersForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_CUSTOMERS)

    ''' <summary>
    ''' Uid, name and city are required; the other contact fields are optional. The city combo lists
    ''' TmtCitiesGetCList(0, "I"), storing CIT_ID.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCustomers")
        AddText("CST_UID", "TmtCustomersUidLbl", True)
        AddText("CST_NAME", "TmtCustomersNameLbl", True)
        AddText("CST_CONTACT", "TmtCustomersContactLbl")
        AddCombo("CST_CITY_ID", "TmtCitiesNameLbl", Service.TmtCitiesGetCList(0, "I"), "CIT_NAME", "CIT_ID", True)
        AddText("CST_ADDRESS", "TmtCustomersAddressLbl")
        AddText("CST_PHONE1", "TmtCustomersPhone1Lbl")
        AddText("CST_PHONE2", "TmtCustomersPhone2Lbl")
        AddText("CST_EMAIL", "TmtCustomersEmailLbl")
        AddText("CST_CODE", "TmtCustomersCodeLbl")
        AddText("CST_EAN13", "TmtCustomersEan13Lbl")
        AddState("CST_STATE", "TmtCustomersStateLbl")
    End Sub

    ''' <summary>
    ''' The first failing check returns: email format, then first phone format, then uid. Empty
    ''' email and phone are accepted.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        If Not String.IsNullOrEmpty(Entity.CST_EMAIL) AndAlso Not Util.ValidateEmail(Entity.CST_EMAIL) Then Return Util.GetResxMessage("TmtCustomersEmailAlert")
        If Not String.IsNullOrEmpty(Entity.CST_PHONE1) AndAlso Not Util.ValidatePhone(Entity.CST_PHONE1) Then Return Util.GetResxMessage("TmtCustomersPhone1Alert")
        ' Customers are fetched by session owner and uid. Any then re-tests exact uid equality, so
        ' only an exact match with another CST_ID counts as a duplicate.
        Dim Existing = Service.TmtCustomersGetByFilter(ctx.Owner.OWN_ID, 0, 0, Nothing, Nothing, Nothing, Entity.CST_UID)
        If Existing.Any(Function(o) o.CST_UID = Entity.CST_UID AndAlso o.CST_ID <> Entity.CST_ID) Then Return Util.GetResxMessage("TmtCustomersUidDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' A new customer goes through the service with the session owner and CST_EDIFACT "N". An
        ' edit goes through SaveThroughContext, which copies only the form's fields onto the
        ' stored row and sets the modified audit, so owner and EDIFACT keep their stored values.
        If Action = Util.ActionForm.CREAR Then
            Entity.CST_OWNER_ID = ctx.Owner.OWN_ID
            Entity.CST_EDIFACT = "N"
            Service.TmtCustomersCreate(Entity, ctx.UserName)
        Else
            SaveThroughContext("CST_ID", "TMT_CUSTOMERS_SEQ")
        End If
    End Sub
End Class
