Imports FensaLia

''' <summary>
''' Creates or edits a row of TLY_SECTIONS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTlySectionsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TLY_SECTIONS)

    ''' <summary>
    ''' Section type is a required combo from TlySectionTypesGetCList, storing CODE. Order is
    ''' optional and takes digits only, so when empty it becomes Nothing or 0 according to its
    ''' property type.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TlySections")
        AddText("SEC_CODE", "TlySectionsCodeLbl", True)
        AddText("SEC_DESCRIPTION", "TlySectionsDescriptionLbl", True)
        AddCombo("SEC_TYPE", "TlySectionsTypeLbl", Service.TlySectionTypesGetCList(), "DESCRIPTION", "CODE", True)
        AddNumber("SEC_ORDER", "TlySectionsOrderLbl")
        AddState("SEC_STATE", "TlySectionsStateLbl")
    End Sub

    ''' <summary>
    ''' One section is looked up by session depot and code. It conflicts only when its SEC_ID
    ''' differs, so an edited section may keep its own code.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TlySectionsGetByCodeAndDepot(ctx.Depot.DPT_ID, Entity.SEC_CODE)
        If o IsNot Nothing AndAlso o.SEC_ID <> Entity.SEC_ID Then Return Util.GetResxMessage("TlySectionsCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The session depot is set on every save, for create and update alike.
        Entity.SEC_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TlySectionsCreate(Entity, ctx.UserName) Else Service.TlySectionsUpdate(Entity, ctx.UserName)
    End Sub
End Class
