Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_PLANTS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtPlantsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_PLANTS)

    ''' <summary>
    ''' Code, name and city are required; contact, address, phones and email are optional. The city
    ''' combo uses TmtCitiesGetCList(0, "I") and stores CIT_ID.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtPlants")
        AddText("PLT_CODE", "TmtPlantsCodeLbl", True)
        AddText("PLT_NAME", "TmtPlantsNameLbl", True)
        AddText("PLT_CONTACT", "TmtPlantsContactLbl")
        AddCombo("PLT_CITY_ID", "TmtCitiesNameLbl", Service.TmtCitiesGetCList(0, "I"), "CIT_NAME", "CIT_ID", True)
        AddText("PLT_ADDRESS", "TmtPlantsAddressLbl")
        AddText("PLT_PHONE1", "TmtPlantsPhone1Lbl")
        AddText("PLT_PHONE2", "TmtPlantsPhone2Lbl")
        AddText("PLT_EMAIL", "TmtPlantsEmailLbl")
        AddState("PLT_STATE", "TmtPlantsStateLbl")
    End Sub

    ''' <summary>
    ''' Email format is checked first, and only when an email is given. The code check then runs
    ''' against the chosen city.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        If Not String.IsNullOrEmpty(Entity.PLT_EMAIL) AndAlso Not Util.ValidateEmail(Entity.PLT_EMAIL) Then Return Util.GetResxMessage("TmtPlantsEmailAlert")
        ' Codes are unique within a city. A plant of that city with this code and another PLT_ID
        ' blocks the save.
        Dim o = Service.TmtPlantsGetByCodeAndCity(Entity.PLT_CITY_ID, Entity.PLT_CODE)
        If o IsNot Nothing AndAlso o.PLT_ID <> Entity.PLT_ID Then Return Util.GetResxMessage("TmtPlantsCodeDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' No owner or depot is stamped; the plant is saved as edited.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtPlantsCreate(Entity, ctx.UserName) Else Service.TmtPlantsUpdate(Entity, ctx.UserName)
    End Sub
End Class
