''' <summary>
''' Holds one task type: id, code, name and a string state, plus audit fields for creator, modifier,
''' version and deletion flag. Its related tasks sit in a collection that starts empty.
''' </summary>
Public Class TMT_TASK_TYPES
    Public Property TTT_ID As Long
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_CREATED_BY As String
    Public Property TTT_CREATED_ON As Date
    Public Property TTT_MODIFIED_BY As String
    Public Property TTT_MODIFIED_ON As Date
    Public Property TTT_VERSION As Long
    Public Property TTT_DELETED As String

    Public Overridable Property TMT_TASKS As ICollection(Of TMT_TASKS) = New HashSet(Of TMT_TASKS)

End Class
