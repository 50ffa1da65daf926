''' <summary>
''' Table or view a task type's restrictions may query.
''' </summary>
Public Class TMT_RESTRICTION_OBJECTS
    ''' <summary>
    ''' Plain properties only. Because RSO_TASK_TYPE_ID is nullable, a restriction object need not
    ''' be tied to any task type.
    ''' </summary>
    Public Property RSO_ID As Long
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    ''' <summary>
    ''' Nothing here leaves the object outside every task type.
    ''' </summary>
    Public Property RSO_TASK_TYPE_ID As Nullable(Of Long)
    Public Property RSO_STATE As String
    Public Property RSO_CREATED_BY As String
    Public Property RSO_CREATED_ON As Nullable(Of Date)
    Public Property RSO_MODIFIED_BY As String
    Public Property RSO_MODIFIED_ON As Nullable(Of Date)
    Public Property RSO_VERSION As Long
    Public Property RSO_DELETED As String
End Class
