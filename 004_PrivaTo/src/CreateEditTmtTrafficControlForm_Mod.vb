Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_TRAFFIC_CONTROL (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtTrafficControlForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_TRAFFIC_CONTROL)

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtTrafficControl")
        ' The carrier list is filtered by the session owner, but the trucker list is not.
        AddCombo("TTC_CARRIER_ID", "TmtCarrierNameLbl", Service.TmtCarriersGetCList(ctx.Owner.OWN_ID, "I"), "CRR_NAME", "CRR_ID", True)
        AddCombo("TTC_TRUCKER_ID", "TmtTruckersNameLbl", Service.TmtTruckersGetCList("I"), "TRK_NAME", "TRK_ID", True)
        AddText("TTC_PLATE", "TmtTrafficControlPlateLbl", True)
        AddText("TTC_TRAILER_PLATE", "TmtTrafficControlTrailerPlateLbl")
        AddText("TTC_CONTAINER", "TmtTrafficControlContainerLbl")
        AddState("TTC_STATE", "TmtTrafficControlStateLbl")
    End Sub

    Protected Overrides Function CheckRules() As String
        ' The lookup returns at most one row for the plate. That row counts as a duplicate only
        ' when its TTC_ID differs from the row being edited.
        Dim o = Service.TmtTrafficControlGetByPlateRegistred(Entity.TTC_PLATE)
        If o IsNot Nothing AndAlso o.TTC_ID <> Entity.TTC_ID Then Return Util.GetResxMessage("TmtTrafficControlPlateDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then
            ' The plant and date are set only when creating, so an update keeps the stored values.
            ' With no plant in the session, the plant ID is 0. The date comes from the service,
            ' not the local clock.
            Entity.TTC_PLANT_ID = If(ctx.Plant Is Nothing, 0, ctx.Plant.PLT_ID)
            Entity.TTC_DATE = Service.TmtTrafficControlGetNowDate()
            Service.TmtTrafficControlCreate(Entity, ctx.UserName)
        Else
            Service.TmtTrafficControlUpdate(Entity, ctx.UserName)
        End If
    End Sub
End Class
