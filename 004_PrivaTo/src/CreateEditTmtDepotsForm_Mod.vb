Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_DEPOTS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtDepotsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_DEPOTS)

    ''' <summary>
    ''' The plant combo stores PLT_ID into DPT_PLANT_ID. Every field, including state, is required.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtDepots")
        AddCombo("DPT_PLANT_ID", "TmtPlantsNameLbl", Service.TmtPlantsGetByCList(0, Nothing), "PLT_NAME", "PLT_ID", True)
        AddText("DPT_CODE", "TmtDepotsCodeLbl", True)
        AddText("DPT_NAME", "TmtDepotNameLbl", True)
        AddState("DPT_STATE", "TmtDepotsStateLbl")
    End Sub

    ''' <summary>
    ''' Codes are unique within a plant. A depot of the chosen plant with this code and another
    ''' DPT_ID blocks the save.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtDepotsGetByCodeAndPlant(Entity.DPT_PLANT_ID, Entity.DPT_CODE)
        If o IsNot Nothing AndAlso o.DPT_ID <> Entity.DPT_ID Then Return Util.GetResxMessage("TmtDepotsCodeDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' The entity is passed to the service with no stamping.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtDepotsCreate(Entity, ctx.UserName) Else Service.TmtDepotsUpdate(Entity, ctx.UserName)
    End Sub
End Class
