Imports FensaLia

''' <summary>
''' Creates or edits a row of TLY_TRAFFIC_AREAS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTlyTrafficAreasForm_Mod
    Inherits CreateEditMaintenanceForm(Of TLY_TRAFFIC_AREAS)

    ''' <summary>
    ''' Code and description are both required text fields. This table has no state field.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TlyTrafficAreas")
        AddText("TRA_CODE", "TlyTrafficAreasCodeLbl", True)
        AddText("TRA_DESCRIPTION", "TlyTrafficAreasDescriptionLbl", True)
    End Sub

    ''' <summary>
    ''' One area is looked up by code, with 0 as the first argument. A match with another TRA_ID is
    ''' reported as a duplicate code.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TlyTrafficAreasGetByCode(0, Entity.TRA_CODE)
        If o IsNot Nothing AndAlso o.TRA_ID <> Entity.TRA_ID Then Return Util.GetResxMessage("TlyTrafficAreasCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The session depot is stamped before either the create or the update call.
        Entity.TRA_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TlyTrafficAreasCreate(Entity, ctx.UserName) Else Service.TlyTrafficAreasUpdate(Entity, ctx.UserName)
    End Sub
End Class
