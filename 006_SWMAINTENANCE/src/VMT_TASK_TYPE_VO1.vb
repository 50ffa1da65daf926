''' <summary>
''' Pairs a TTT_ID held as Long with a TTT_NAME string, without any logic.
''' </summary>
Public Class VMT_TASK_TYPE_VO1
    Public Property TTT_ID() As Long
    Public Property TTT_NAME() As String

End Class
