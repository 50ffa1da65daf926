Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_ITEM_LISTS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtItemListsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_ITEM_LISTS)

    ''' <summary>
    ''' Code and name are required text fields, and state is required.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtItemLists")
        AddText("ILS_CODE", "TmtItemListsCodeLbl", True)
        AddText("ILS_NAME", "TmtItemListsNameLbl", True)
        AddState("ILS_STATE", "TmtItemListsStateLbl")
    End Sub

    ''' <summary>
    ''' Codes are unique within the session owner and depot. A list found there with another ILS_ID
    ''' is reported.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtItemListGetByCode(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Entity.ILS_CODE)
        If o IsNot Nothing AndAlso o.ILS_ID <> Entity.ILS_ID Then Return Util.GetResxMessage("TmtItemListsCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' The session owner and depot are stamped before either service call.
        Entity.ILS_OWNER_ID = ctx.Owner.OWN_ID
        Entity.ILS_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TmtItemListsCreate(Entity, ctx.UserName) Else Service.TmtItemListsUpdate(Entity, ctx.UserName)
    End Sub
End Class
