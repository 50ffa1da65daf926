Imports FensaLia

''' <summary>
''' Query of TmtItemLists (VMT_ITEM_LISTS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtItemListForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_ITEM_LISTS_VO1)

    ''' <summary>
    ''' The name, code and state filters are read at each Query and Count call.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtCode As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtItemLists", "ILS_ID")
        TxtName = AddText("TmtItemListsNameLbl")
        TxtCode = AddText("TmtItemListsCodeLbl")
        CmbState = AddState("TmtItemListsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("ILS_ID", "TmtItemListsIdLbl", GetType(Long), False)
        ' The owner and depot id columns are added with False, like ILS_ID, while code, name and
        ' state get True.
        AddColumn("ILS_OWNER_ID", "TmtItemListsOwnerIdLbl", GetType(Long), False)
        AddColumn("ILS_DEPOT_ID", "TmtItemListsDepotIdLbl", GetType(Long), False)
        AddColumn("ILS_CODE", "TmtItemListsCodeLbl", GetType(String), True)
        AddColumn("ILS_NAME", "TmtItemListsNameLbl", GetType(String), True)
        AddColumn("ILS_STATE", "TmtItemListsStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_ITEM_LISTS_VO1)
        ' Scoped to the session's owner and depot. Here the paging values come before the name,
        ' state and code filters, so an edit must keep that argument order.
        Return Service.TmtItemListsGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Skip, Take, Sort, TxtName.Text, CStr(CmbState.SelectedValue), TxtCode.Text)
    End Function

    Protected Overrides Function Count() As Long
        ' Count passes the same owner, depot and filter values as Query, in the same relative
        ' order, without Skip, Take and Sort.
        Return Service.TmtItemListsGetCountByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, CStr(CmbState.SelectedValue), TxtCode.Text)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A failed check returns False with no delete. A passing check deletes with the session
        ' user name and returns True.
        If Not Service.TmtItemListsEnabledToDeleted(Id) Then Return False
        Service.TmtItemListsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' The dialog type is CreateEditTmtItemListsForm_Mod, with a plural Lists, while this
        ' form's name is singular.
        Return New CreateEditTmtItemListsForm_Mod(ctx, Action, Row)
    End Function
End Class
