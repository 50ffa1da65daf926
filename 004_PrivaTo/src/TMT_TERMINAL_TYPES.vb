''' <summary>
''' Row of TMT_TERMINAL_TYPES of the maintenance model.
''' </summary>
Public Class TMT_TERMINAL_TYPES
    ''' <summary>
    ''' Uses the TTT_ prefix like TMT_TASK_TYPES, but the two classes are distinct types, so their
    ''' rows cannot be mixed.
    ''' </summary>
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
End Class
