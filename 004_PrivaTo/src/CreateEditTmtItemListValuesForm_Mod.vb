Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_ITEMLIST_VALUES (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtItemListValuesForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_ITEMLIST_VALUES)

    ''' <summary>
    ''' The list combo offers only the session owner's and depot's lists and stores ILS_ID into
    ''' ILV_LIST_ID. List, code and description are required.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtItemListValues")
        AddCombo("ILV_LIST_ID", "TmtItemListsNameLbl", Service.TmtItemListsGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID), "ILS_NAME", "ILS_ID", True)
        AddText("ILV_CODE", "TmtItemListValuesCodeLbl", True)
        AddText("ILV_DESCRIPTION", "TmtItemListValuesDescriptionLbl", True)
    End Sub

    ''' <summary>
    ''' Codes are unique within a list. A value of the same list with this code and a different
    ''' ILV_ID is a duplicate.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtItemListValuesGetByCodeAndList(Entity.ILV_LIST_ID, Entity.ILV_CODE)
        If o IsNot Nothing AndAlso o.ILV_ID <> Entity.ILV_ID Then Return Util.GetResxMessage("TmtItemListValuesCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' Owner and depot come from the session on both create and update.
        Entity.ILV_OWNER_ID = ctx.Owner.OWN_ID
        Entity.ILV_DEPOT_ID = ctx.Depot.DPT_ID
        If Action = Util.ActionForm.CREAR Then Service.TmtItemListValuesCreate(Entity, ctx.UserName) Else Service.TmtItemListValuesUpdate(Entity, ctx.UserName)
    End Sub
End Class
