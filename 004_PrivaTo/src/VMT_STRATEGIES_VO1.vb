''' <summary>
''' view VMT_STRATEGIES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_STRATEGIES_VO1
    Public Property STR_ID As Long
    Public Property STR_NAME As String
    Public Property STR_DESCRIPTION As String
    Public Property STR_OWNER_ID As Long
    Public Property STR_DEPOT_ID As Long
    Public Property STR_TASK_TYPE_ID As Long
    Public Property STR_STATE As String
    ''' <summary>
    ''' STR_DELETED and the other DELETED properties are plain String values, and nothing in this
    ''' class filters rows on them.
    ''' </summary>
    Public Property STR_DELETED As String
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
    ''' <summary>
    ''' Nullable, while STR_OWNER_ID is a plain Long, so a strategy always carries an owner id, yet
    ''' OWN_ID and the other OWN_ properties can be empty.
    ''' </summary>
    Public Property OWN_ID As Nullable(Of Long)
    Public Property OWN_NAME As String
    Public Property OWN_STATE As String
    Public Property OWN_DELETED As String
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
