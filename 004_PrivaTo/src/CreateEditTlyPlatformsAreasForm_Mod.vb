Imports FensaLia

''' <summary>
''' Creates or edits a row of TLY_PLATFORMS_AREAS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTlyPlatformsAreasForm_Mod
    Inherits CreateEditMaintenanceForm(Of TLY_PLATFORMS_AREAS)

    ''' <summary>
    ''' Code and description are required text fields; the state combo is required through AddState.
    ''' The "TlyPlatformsAreas" prefix picks the title and alert keys.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TlyPlatformsAreas")
        AddText("PTA_CODE", "TlyPlatformsAreasCodeLbl", True)
        AddText("PTA_DESCRIPTION", "TlyPlatformsAreasDescriptionLbl", True)
        AddState("PTA_STATE", "TlyPlatformsAreasStateLbl")
    End Sub

    ''' <summary>
    ''' A duplicate exists when any area of the session depot with this code has a different PTA_ID.
    ''' When editing, the row's own id is excluded, so it can keep its code.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        If Service.TlyPlatformsAreasGetByCode(ctx.Depot.DPT_ID, Entity.PTA_CODE).Any(Function(o) o.PTA_ID <> Entity.PTA_ID) Then Return Util.GetResxMessage("TlyPlatformsAreasCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The session depot is stamped for both create and update before the service call.
        Entity.PTA_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TlyPlatformsAreasCreate(Entity, ctx.UserName) Else Service.TlyPlatformsAreasUpdate(Entity, ctx.UserName)
    End Sub
End Class
