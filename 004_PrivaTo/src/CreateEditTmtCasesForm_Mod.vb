Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_CASES (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCasesForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_CASES)

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCases")
        AddText("CSE_CODE", "TmtCasesCodeLbl", True)
        AddText("CSE_DESCRIPTION", "TmtCasesDescriptionLbl", True)
        AddNumber("CSE_WIDTH", "TmtCasesWidthLbl", True, True)
        AddNumber("CSE_HEIGHT", "TmtCasesHeightLbl", True, True)
        AddNumber("CSE_DEPTH", "TmtCasesDepthLbl", True, True)
        AddState("CSE_STATE", "TmtCasesStateLbl")
    End Sub

    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtCasesGetByCode(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Entity.CSE_CODE)
        If o IsNot Nothing AndAlso o.CSE_ID <> Entity.CSE_ID Then Return Util.GetResxMessage("TmtCasesCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        Entity.CSE_VOLUME = Entity.CSE_WIDTH * Entity.CSE_HEIGHT * Entity.CSE_DEPTH
        ' A new case belongs to the session's owner and depot, where the query lists it.
        If Action = Util.ActionForm.CREAR Then Entity.CSE_OWNER_ID = ctx.Owner.OWN_ID : Entity.CSE_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TmtCasesCreate(Entity, ctx.UserName) Else Service.TmtCasesUpdate(Entity, ctx.UserName)
    End Sub
End Class
