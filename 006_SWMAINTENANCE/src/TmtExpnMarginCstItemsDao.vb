''' <summary>
''' Expiry margins (days) of an item for a customer of an owner and depot, saved through the
''' PK_MNTCE_MAIN procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtExpnMarginCstItemsDao
    ''' <summary>
    ''' The caller supplies the context, which every query and procedure call in this class shares.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner and depot must match exactly. The customer id, item id and margin filters are skipped
    ''' when they are 0, so a margin of 0 cannot be filtered for. The customer uid and name and the
    ''' item sku and description are case-insensitive substrings. For example, MaiSku "ab" with
    ''' EmciMarginValue 30 keeps rows whose sku contains "AB" and whose margin is 30.
    ''' </summary>
    Private Function Filter(EmciOwnerId As Long, EmciDepotId As Long, EmciCustomerId As Long, CstUid As String, CstName As String, EmciItemId As Long, MaiSku As String, MaiDescription As String, EmciMarginValue As Long) As IQueryable(Of VMT_EXPN_MARGIN_CST_ITM_VO1)
        Return From o In Context.VMT_EXPN_MARGIN_CST_ITM_VO1
               Where o.EMCI_OWNER_ID = EmciOwnerId AndAlso o.EMCI_DEPOT_ID = EmciDepotId _
               AndAlso (EmciCustomerId = 0 OrElse o.EMCI_CUSTOMER_ID = EmciCustomerId) _
               AndAlso (String.IsNullOrEmpty(CstUid) OrElse o.CST_UID.ToLower.Contains(CstUid.ToLower)) _
               AndAlso (String.IsNullOrEmpty(CstName) OrElse o.CST_NAME.ToLower.Contains(CstName.ToLower)) _
               AndAlso (EmciItemId = 0 OrElse o.EMCI_ITEM_ID = EmciItemId) _
               AndAlso (String.IsNullOrEmpty(MaiSku) OrElse o.MAI_SKU.ToLower.Contains(MaiSku.ToLower)) _
               AndAlso (String.IsNullOrEmpty(MaiDescription) OrElse o.MAI_DESCRIPTION.ToLower.Contains(MaiDescription.ToLower)) _
               AndAlso (EmciMarginValue = 0 OrElse o.EMCI_MARGIN_VALUE = EmciMarginValue)
               Select o
    End Function

    ''' <summary>
    ''' Sorts by EMCI_ID when no SortExpression is given, so paging stays stable. Skip and Take both
    ''' 0 return every match; otherwise one page is returned, so Skip 10 with Take 10 gives rows 11
    ''' to 20.
    ''' </summary>
    Public Function GetList(EmciOwnerId As Long, EmciDepotId As Long, EmciCustomerId As Long, CstUid As String, CstName As String, EmciItemId As Long, MaiSku As String, MaiDescription As String, EmciMarginValue As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_CST_ITM_VO1)
        Dim q = Filter(EmciOwnerId, EmciDepotId, EmciCustomerId, CstUid, CstName, EmciItemId, MaiSku, MaiDescription, EmciMarginValue)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.EMCI_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    ''' <summary>
    ''' Runs the same filter as GetList, unsorted and unpaged, so the count matches the rows that
    ''' paging covers.
    ''' </summary>
    Public Function GetListCount(EmciOwnerId As Long, EmciDepotId As Long, EmciCustomerId As Long, CstUid As String, CstName As String, EmciItemId As Long, MaiSku As String, MaiDescription As String, EmciMarginValue As Long) As Integer
        Return Filter(EmciOwnerId, EmciDepotId, EmciCustomerId, CstUid, CstName, EmciItemId, MaiSku, MaiDescription, EmciMarginValue).Count
    End Function

    ''' <summary>
    ''' The id arrives as a String. CLng throws when the text is not a number, such as "12a", and an
    ''' id with no row returns Nothing.
    ''' </summary>
    Public Function GetSpecific(EmciId As String) As VMT_EXPN_MARGIN_CST_ITM_VO1
        Dim Id = CLng(EmciId)
        Return (From o In Context.VMT_EXPN_MARGIN_CST_ITM_VO1 Where o.EMCI_ID = Id Select o).FirstOrDefault
    End Function

    ''' <summary>
    ''' All six values are taken from o and passed in the procedure's order, followed by p_msg.
    ''' </summary>
    Public Sub Create(o As VMT_EXPN_MARGIN_CST_ITM_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_CREATE(o.EMCI_OWNER_ID, o.EMCI_DEPOT_ID, o.EMCI_CUSTOMER_ID, o.EMCI_ITEM_ID, o.EMCI_MARGIN_VALUE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' The update procedure takes the id, the user and p_msg first and the field values after,
    ''' which is a different order from Create. Arguments are positional, so this order must match
    ''' the procedure's signature.
    ''' </summary>
    Public Sub Update(o As VMT_EXPN_MARGIN_CST_ITM_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_UPDATE(o.EMCI_ID, UName, ExecResult, o.EMCI_OWNER_ID, o.EMCI_DEPOT_ID, o.EMCI_CUSTOMER_ID, o.EMCI_ITEM_ID, o.EMCI_MARGIN_VALUE)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Deletes by an Integer id, passing only that id and the user name.
    ''' </summary>
    Public Sub Delete(EmciId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXP_MRG_CST_ITM_DELETE(EmciId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
