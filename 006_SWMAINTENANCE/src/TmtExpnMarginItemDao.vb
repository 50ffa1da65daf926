''' <summary>
''' Expiry margins (days) of single items of an owner and depot, saved through the PK_MNTCE_MAIN
''' procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtExpnMarginItemDao
    ''' <summary>
    ''' The caller supplies the context, and every read and procedure call here shares it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner and depot must match exactly. The item id and margin filters are skipped when they are
    ''' 0, so a margin of 0 cannot be searched for. The sku and description filters are
    ''' case-insensitive substring matches. For example, EmitItemId 0 with MaiDescription "milk"
    ''' keeps every item whose description contains "MILK".
    ''' </summary>
    Private Function Filter(EmitOwnerId As Long, EmitDepotId As Long, EmitItemId As Long, MaiSku As String, MaiDescription As String, EmitMarginValue As Long) As IQueryable(Of VMT_EXPN_MARGIN_ITEMS_VO1)
        Return From o In Context.VMT_EXPN_MARGIN_ITEMS_VO1
               Where o.EMIT_OWNER_ID = EmitOwnerId AndAlso o.EMIT_DEPOT_ID = EmitDepotId _
               AndAlso (EmitItemId = 0 OrElse o.EMIT_ITEM_ID = EmitItemId) _
               AndAlso (String.IsNullOrEmpty(MaiSku) OrElse o.MAI_SKU.ToLower.Contains(MaiSku.ToLower)) _
               AndAlso (String.IsNullOrEmpty(MaiDescription) OrElse o.MAI_DESCRIPTION.ToLower.Contains(MaiDescription.ToLower)) _
               AndAlso (EmitMarginValue = 0 OrElse o.EMIT_MARGIN_VALUE = EmitMarginValue)
               Select o
    End Function

    ''' <summary>
    ''' Uses EMIT_ID order when SortExpression is empty. Skip and Take both 0 return all matches;
    ''' otherwise one page is returned, so Skip 40 with Take 20 gives rows 41 to 60.
    ''' </summary>
    Public Function GetList(EmitOwnerId As Long, EmitDepotId As Long, EmitItemId As Long, MaiSku As String, MaiDescription As String, EmitMarginValue As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEMS_VO1)
        Dim q = Filter(EmitOwnerId, EmitDepotId, EmitItemId, MaiSku, MaiDescription, EmitMarginValue)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.EMIT_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    ''' <summary>
    ''' Counts with the GetList filter, without sort or paging, to give the total.
    ''' </summary>
    Public Function GetListCount(EmitOwnerId As Long, EmitDepotId As Long, EmitItemId As Long, MaiSku As String, MaiDescription As String, EmitMarginValue As Long) As Integer
        Return Filter(EmitOwnerId, EmitDepotId, EmitItemId, MaiSku, MaiDescription, EmitMarginValue).Count
    End Function

    ''' <summary>
    ''' The String id is converted with CLng, which throws for text such as "x1". An id with no
    ''' matching row gives Nothing.
    ''' </summary>
    Public Function GetSpecific(EmitId As String) As VMT_EXPN_MARGIN_ITEMS_VO1
        Dim Id = CLng(EmitId)
        Return (From o In Context.VMT_EXPN_MARGIN_ITEMS_VO1 Where o.EMIT_ID = Id Select o).FirstOrDefault
    End Function

    ''' <summary>
    ''' The owner, depot, item and margin all come from o, followed by the user and p_msg.
    ''' </summary>
    Public Sub Create(o As VMT_EXPN_MARGIN_ITEMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_CREATE(o.EMIT_OWNER_ID, o.EMIT_DEPOT_ID, o.EMIT_ITEM_ID, o.EMIT_MARGIN_VALUE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' As with the customer margins, the id, user and p_msg come before the field values. The
    ''' positional order must follow the procedure's signature.
    ''' </summary>
    Public Sub Update(o As VMT_EXPN_MARGIN_ITEMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_UPDATE(o.EMIT_ID, UName, ExecResult, o.EMIT_OWNER_ID, o.EMIT_DEPOT_ID, o.EMIT_ITEM_ID, o.EMIT_MARGIN_VALUE)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Passes only the Integer id and the user name to the delete procedure.
    ''' </summary>
    Public Sub Delete(EmitId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_ITEM_DELETE(EmitId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
