''' <summary>
''' Quantity function a rule of a task type may apply.
''' </summary>
Public Class TMT_RULE_QUANTITY_FUNCTIONS
    Public Property RQF_ID As Long
    Public Property RQF_NAME As String
    Public Property RQF_TASK_TYPE_ID As Nullable(Of Long)
    Public Property RQF_DELETED As String
End Class
