''' <summary>
''' The task types offered in the user-task reports.
''' </summary>
Public Class TmtTaskTypeDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder first (id 0, every type), then the undeleted task types by name.
    ''' </summary>
    Public Function GetCList() As List(Of TMT_TASK_TYPES_VL)
        Dim list As New List(Of TMT_TASK_TYPES_VL)
        list.Add(New TMT_TASK_TYPES_VL With {.TTT_NAME = DropDownListFirstValue()(0), .TTT_ID = CLng(DropDownListFirstValue()(1))})
        list.AddRange(From o In Context.TMT_TASK_TYPES
                      Where o.TTT_DELETED = "N"
                      Order By o.TTT_NAME
                      Select New TMT_TASK_TYPES_VL With {.TTT_ID = o.TTT_ID, .TTT_NAME = o.TTT_NAME})
        Return list
    End Function
End Class
