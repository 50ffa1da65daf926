''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_TASK_TYPES_VL
    Public Property TTT_ID As Long
    Public Property TTT_NAME As String
End Class
