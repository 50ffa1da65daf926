''' <summary>
''' Inbound order lines on the caller's context; Create and Delete stay in it until it is saved.
''' </summary>
Public Class TibInboundOrderLinesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Stages the line with its id from TIB_INBOUND_ORDERLINES_SEQ, so the caller can show it at once.
    ''' </summary>
    Public Function Create(ByVal o As TIB_INBOUND_ORDERLINES, ByVal UName As String) As TIB_INBOUND_ORDERLINES
        o.IOL_ID = Util.GetSequence("TIB_INBOUND_ORDERLINES_SEQ", Context)
        o.IOL_CREATED_BY = UName
        o.IOL_CREATED_ON = Util.GetCurrentDate(Context)
        o.IOL_MODIFIED_BY = UName
        o.IOL_MODIFIED_ON = o.IOL_CREATED_ON
        o.IOL_VERSION = 1
        o.IOL_DELETED = "N"
        Context.TIB_INBOUND_ORDERLINES.Add(o)
        Return o
    End Function

    Public Sub Delete(ByVal Id As Long, ByVal UName As String)
        Dim dbTable As TIB_INBOUND_ORDERLINES = Context.TIB_INBOUND_ORDERLINES.Find(Id)
        dbTable.IOL_DELETED = "Y"
        dbTable.IOL_MODIFIED_BY = UName
        dbTable.IOL_MODIFIED_ON = Util.GetCurrentDate(Context)
        dbTable.IOL_VERSION += 1
    End Sub

    ''' <summary>
    ''' The order's lines by id unless SortExpression says otherwise; Skip and Take both 0 return all.
    ''' </summary>
    Public Function GetListVO1(ByVal OrderId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIB_INBOUND_ORDERLINES_VO1)
        Dim q = From l In Context.VIB_INBOUND_ORDERLINES_VO1 Where l.IOL_INORDER_ID = OrderId Select l
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(l) l.IOL_ID), Util.OrderBy(q, SortExpression))
        If Skip = 0 AndAlso Take = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListVO1Count(ByVal OrderId As Long) As Long
        Return Context.VIB_INBOUND_ORDERLINES_VO1.LongCount(Function(l) l.IOL_INORDER_ID = OrderId)
    End Function
End Class
