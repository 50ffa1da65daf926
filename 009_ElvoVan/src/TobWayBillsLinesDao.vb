''' <summary>
''' Reads and writes TOB_WAYBILLS_LINES, the packages of a waybill, through the caller's ContextOutbound;
''' the caller saves.
''' </summary>
Public Class TobWayBillsLinesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The lines of one waybill, with their case and LPN, in the order they were added; read untracked, as
    ''' the caller writes their edits through TOB_WAYBILLS_LINES (the view's WAL_QTY can't be updated).</summary>
    Function GetListVO1(WaybillId As Long) As List(Of VOB_WAYBILLS_LINES_VO1)
        Return (From l In Context.VOB_WAYBILLS_LINES_VO1.AsNoTracking
                Where l.WAL_WAYPACKINGSLIP_ID = WaybillId AndAlso l.WAL_DELETED = "N"
                Order By l.WAL_ID
                Select l).ToList()
    End Function

    Sub Create(o As TOB_WAYBILLS_LINES, UName As String)
        o.WAL_CREATED_BY = UName
        o.WAL_CREATED_ON = Now
        o.WAL_MODIFIED_BY = UName
        o.WAL_MODIFIED_ON = o.WAL_CREATED_ON
        o.WAL_VERSION = 1
        o.WAL_DELETED = "N"
        Context.TOB_WAYBILLS_LINES.Add(o)
    End Sub

    Sub Update(o As TOB_WAYBILLS_LINES, UName As String)
        o.WAL_MODIFIED_BY = UName
        o.WAL_MODIFIED_ON = Now
        o.WAL_VERSION += 1
    End Sub

    ''' <summary>Removes the line; a line added and not yet saved is simply dropped.</summary>
    Sub Delete(Id As Long, UName As String)
        Dim o = Context.TOB_WAYBILLS_LINES.Find(Id)
        If o IsNot Nothing Then Context.TOB_WAYBILLS_LINES.Remove(o)
    End Sub

    ''' <summary>Removes every line of the waybill.</summary>
    Sub DeleteByWaybill(WaybillId As Long, UName As String)
        Context.TOB_WAYBILLS_LINES.RemoveRange(Context.TOB_WAYBILLS_LINES.Where(Function(l) l.WAL_WAYPACKINGSLIP_ID = WaybillId))
    End Sub

End Class
