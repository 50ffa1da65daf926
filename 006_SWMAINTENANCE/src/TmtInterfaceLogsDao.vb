''' <summary>
''' Messages that a run of an interface logged.
''' </summary>
Public Class TmtInterfaceLogsDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>The messages of a run. InlDescription is a message id: 0 matches any.</summary>
    Private Function Filter(InlIntProcessId As Long, InlDescription As Long) As IQueryable(Of VMT_INTERFACE_LOGS_VO1)
        Return From o In Context.VMT_INTERFACE_LOGS_VO1
               Where o.INL_INTPROCESS_ID = InlIntProcessId AndAlso (InlDescription = 0 OrElse o.INL_ID = InlDescription)
               Select o
    End Function

    Public Function GetList(InlIntProcessId As Long, InlDescription As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_INTERFACE_LOGS_VO1)
        Dim q = Filter(InlIntProcessId, InlDescription)
        ' Sorted by INL_ID unless a sort expression is given. Skip and Take both 0 return the
        ' run's whole log; otherwise they return one page.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.INL_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(InlIntProcessId As Long, InlDescription As Long) As Integer
        ' Uses the same Filter as GetList, so the count is the total over every page for that run
        ' and message id.
        Return Filter(InlIntProcessId, InlDescription).Count
    End Function
End Class
