''' <summary>
''' Expiry margins (days) of the customers of an owner and depot, saved through the PK_MNTCE_MAIN
''' procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtMarginCustomerDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>A margin given as text matches that number of days; Nothing or a customer id of 0
    ''' matches any.</summary>
    Private Function Filter(EmcsOwnerId As Long, EmcsDepotId As Long, EmcsMarginValue As String, EmcsCustomerId As Long) As IQueryable(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)
        ' The text is converted with CDec, which follows the current culture and throws for
        ' non-numeric text. "15" becomes 15 and keeps only margins of 15; "0" behaves like empty
        ' text and matches any margin.
        Dim Margin As Decimal = If(String.IsNullOrEmpty(EmcsMarginValue), 0D, CDec(EmcsMarginValue))
        Return From o In Context.VMT_EXPN_MARGIN_CUSTOMER_VO1
               Where o.EMCS_OWNER_ID = EmcsOwnerId AndAlso o.EMCS_DEPOT_ID = EmcsDepotId _
               AndAlso (Margin = 0D OrElse o.EMCS_MARGIN_VALUE = Margin) _
               AndAlso (EmcsCustomerId = 0 OrElse o.EMCS_CUSTOMER_ID = EmcsCustomerId)
               Select o
    End Function

    Public Function GetList(EmcsOwnerId As Long, EmcsDepotId As Long, EmcsMarginValue As String, EmcsCustomerId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)
        Dim q = Filter(EmcsOwnerId, EmcsDepotId, EmcsMarginValue, EmcsCustomerId)
        ' Sorted by EMCS_ID unless a sort expression is given. Skip and Take both 0 return every
        ' match.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.EMCS_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(EmcsOwnerId As Long, EmcsDepotId As Long, EmcsMarginValue As String, EmcsCustomerId As Long) As Integer
        ' Same Filter as GetList, so the same text parsing applies and the count matches the
        ' pages.
        Return Filter(EmcsOwnerId, EmcsDepotId, EmcsMarginValue, EmcsCustomerId).Count
    End Function

    Public Function GetSpecific(EmcsId As Long) As VMT_EXPN_MARGIN_CUSTOMER_VO1
        ' Returns Nothing when no row has that id.
        Return (From o In Context.VMT_EXPN_MARGIN_CUSTOMER_VO1 Where o.EMCS_ID = EmcsId Select o).FirstOrDefault
    End Function

    Public Sub Insert(o As VMT_EXPN_MARGIN_CUSTOMER_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Owner, depot, customer and margin of the new row come from o; a message other than
        ' EXIT_SUCCESS in p_msg is thrown.
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_CREATE(o.EMCS_OWNER_ID, o.EMCS_DEPOT_ID, o.EMCS_CUSTOMER_ID, o.EMCS_MARGIN_VALUE, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VMT_EXPN_MARGIN_CUSTOMER_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Unlike the item type margins, this update also sends owner, depot and customer along
        ' with the margin, placed after the id, the user and the message parameter.
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_UPDATE(o.EMCS_ID, UName, ExecResult, o.EMCS_OWNER_ID, o.EMCS_DEPOT_ID, o.EMCS_CUSTOMER_ID, o.EMCS_MARGIN_VALUE)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(EmcsId As Long, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The row is named by EMCS_ID; a failing message is thrown.
        Context.PK_MNTCE_MAIN_SP_TMT_EXPN_MARGIN_CST_DELETE(EmcsId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
