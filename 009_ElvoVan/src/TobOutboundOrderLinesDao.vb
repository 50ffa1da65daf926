''' <summary>Reads and writes TOB_OUTBOUND_ORDERLINES through the caller's ContextOutbound; the caller saves.</summary>
Public Class TobOutboundOrderLinesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The lines of the order (view VOB_OUTBOUND_ORDERLINES_VO1), in the order they were added.</summary>
    Function GetListVO1(OrderId As Long) As List(Of VOB_OUTBOUND_ORDERLINES_VO1)
        Return Context.VOB_OUTBOUND_ORDERLINES_VO1.Where(Function(l) l.OOL_OUTORDER_ID = OrderId).OrderBy(Function(l) l.OOL_ID).ToList()
    End Function

    Function GetUID() As Long
        Return Util.GetSequence("TOB_OUTBOUND_ORDERLINES_SEQ", Context)
    End Function

    ''' <summary>Adds the line the editor filled (o may be a VOB_OUTBOUND_ORDERLINES_VO1 or a TOB_OUTBOUND_ORDERLINES), and gives o the new line's id, which the editors read back.</summary>
    Function Create(o As Object, UName As String) As TOB_OUTBOUND_ORDERLINES
        Dim Line As New TOB_OUTBOUND_ORDERLINES
        For Each p In GetType(TOB_OUTBOUND_ORDERLINES).GetProperties()
            Dim src = o.GetType().GetProperty(p.Name)
            If src IsNot Nothing AndAlso p.CanWrite Then p.SetValue(Line, src.GetValue(o, Nothing), Nothing)
        Next
        If Line.OOL_ID = 0 Then Line.OOL_ID = GetUID()
        o.OOL_ID = Line.OOL_ID
        Line.OOL_CREATED_BY = UName
        Line.OOL_CREATED_ON = Now
        Line.OOL_MODIFIED_BY = UName
        Line.OOL_MODIFIED_ON = Line.OOL_CREATED_ON
        Line.OOL_VERSION = 1
        Line.OOL_DELETED = "N"
        Context.TOB_OUTBOUND_ORDERLINES.Add(Line)
        Return Line
    End Function

    ''' <summary>Takes the values of o into the stored line of the same id.</summary>
    Function Update(o As Object, UName As String) As TOB_OUTBOUND_ORDERLINES
        Dim Line = Context.TOB_OUTBOUND_ORDERLINES.Find(o.OOL_ID)
        For Each p In GetType(TOB_OUTBOUND_ORDERLINES).GetProperties()
            Dim src = o.GetType().GetProperty(p.Name)
            If src IsNot Nothing AndAlso p.CanWrite AndAlso Not p.Name.EndsWith("_CREATED_BY") AndAlso Not p.Name.EndsWith("_CREATED_ON") AndAlso p.Name <> "OOL_VERSION" Then p.SetValue(Line, src.GetValue(o, Nothing), Nothing)
        Next
        Line.OOL_MODIFIED_BY = UName
        Line.OOL_MODIFIED_ON = Now
        Line.OOL_VERSION += 1
        Return Line
    End Function

    ''' <summary>Marks the line deleted.</summary>
    Sub Delete(Id As Long, UName As String)
        Dim Line = Context.TOB_OUTBOUND_ORDERLINES.Find(Id)
        If Line Is Nothing Then Return
        Line.OOL_DELETED = "Y"
        Line.OOL_MODIFIED_BY = UName
        Line.OOL_MODIFIED_ON = Now
        Line.OOL_VERSION += 1
    End Sub

End Class
