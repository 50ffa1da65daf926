''' <summary>
''' Row of TMT_TASK_TYPES of the maintenance model.
''' </summary>
Public Class TMT_TASK_TYPES
    Public Property TTT_ID As Long
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
End Class
