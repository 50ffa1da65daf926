Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_CARRIERS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCarriersForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_CARRIERS)

    ''' <summary>
    ''' Uid and name are required, and state is required through AddState.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCarriers")
        AddText("CRR_UID", "TmtCarriersUidLbl", True)
        AddText("CRR_NAME", "TmtCarrierNameLbl", True)
        AddState("CRR_STATE", "TmtCarriersStateLbl")
    End Sub

    ''' <summary>
    ''' The uid is looked up within the session owner's carriers. A carrier with a different CRR_ID
    ''' holding it blocks the save.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtCarriersGetByUid(Entity.CRR_UID, ctx.Owner.OWN_ID)
        If o IsNot Nothing AndAlso o.CRR_ID <> Entity.CRR_ID Then Return Util.GetResxMessage("TmtCarriersUidDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The session owner is stamped on both create and update.
        Entity.CRR_OWNER_ID = ctx.Owner.OWN_ID
        If Action = Util.ActionForm.CREAR Then Service.TmtCarriersCreate(Entity, ctx.UserName) Else Service.TmtCarriersUpdate(Entity, ctx.UserName)
    End Sub
End Class
