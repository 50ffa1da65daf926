' Flat property bag for one RSO_ record, with its audit and version fields plus TTT_-prefixed
' columns. It holds values only and has no logic.
Imports SW_MAINTENANCE.DA
Imports PrivaTo
Public Class VMT_RESTRICTION_OBJECTS_VO2
    Public Property RSO_ID As Int64
    Public Property RSO_NAME As String
    Public Property RSO_ALIAS As String
    Public Property RSO_DESCRIPTION As String
    Public Property RSO_TASK_TYPE_ID As Int64
    Public Property RSO_STATE As String
    Public Property RSO_CREATED_BY As String
    ''' <summary>
    ''' Unassigned Date properties hold Date.MinValue rather than Nothing, so a null check cannot
    ''' detect a missing date.
    ''' </summary>
    Public Property RSO_CREATED_ON As Date
    Public Property RSO_MODIFIED_ON As Date
    Public Property RSO_MODIFIED_BY As String
    Public Property RSO_VERSION As Int64
    Public Property RSO_DELETED As String
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
End Class
