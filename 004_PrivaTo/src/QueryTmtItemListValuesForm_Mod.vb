Imports FensaLia

''' <summary>
''' Query of TmtItemListValues (VMT_ITEMLIST_VALUES_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtItemListValuesForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_ITEMLIST_VALUES_VO1)

    Private TxtDescription As TextBox
    ''' <summary>
    ''' CmbList holds the item lists of the session's owner and depot, loaded once in the
    ''' constructor. Lists created while the form is open do not appear until a new instance is
    ''' built.
    ''' </summary>
    Private CmbList As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtItemListValues", "ILV_ID")
        TxtDescription = AddText("TmtItemListValuesDescriptionLbl")
        ' AddCombo receives ILS_NAME and ILS_ID as its two field names. Query, Count and Remove
        ' all read the SelectedValue through CLng.
        CmbList = AddCombo("TmtItemListsNameLbl", Service.TmtItemListsGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID), "ILS_NAME", "ILS_ID")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("ILV_ID", "TmtItemListValuesIdLbl", GetType(Long), False)
        AddColumn("ILV_OWNER_ID", "TmtItemListValuesOwnerIdLbl", GetType(Long), False)
        AddColumn("ILV_CODE", "TmtItemListValuesCodeLbl", GetType(String), True)
        AddColumn("ILV_DESCRIPTION", "TmtItemListValuesDescriptionLbl", GetType(String), True)
        ' ILS_NAME comes from the parent list, so each value row shows its list's name next to
        ' ILV_LIST_ID.
        AddColumn("ILS_NAME", "TmtItemListsNameLbl", GetType(String), True)
        AddColumn("ILV_LIST_ID", "TmtItemListValuesListIdLbl", GetType(Long), False)
        AddColumn("ILV_DEPOT_ID", "TmtItemListValuesDepotIdLbl", GetType(Long), False)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_ITEMLIST_VALUES_VO1)
        ' Scoped to the session's owner and depot. With no list selected, CLng(Nothing) gives 0,
        ' and that 0 is sent as the list filter.
        Return Service.TmtItemListValuesGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDescription.Text, CLng(CmbList.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count uses the same owner, depot, description and list values as Query, so the total
        ' matches the pages.
        Return Service.TmtItemListValuesGetByFilterCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDescription.Text, CLng(CmbList.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The eligibility check takes the list currently selected in the filter combo together
        ' with the row id; it does not use a list id read from the row. The list selection at
        ' delete time therefore feeds the check.
        If Not Service.TmtItemListValuesEnabledToDeleted(CLng(CmbList.SelectedValue), Id) Then Return False
        Service.TmtItemListValuesDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtItemListValuesForm_Mod(ctx, Action, Row)
    End Function
End Class
