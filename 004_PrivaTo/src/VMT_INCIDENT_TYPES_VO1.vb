''' <summary>
''' view VMT_INCIDENT_TYPES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_INCIDENT_TYPES_VO1
    Public Property TIT_NAME As String
    ''' <summary>
    ''' Long and not nullable, so every row carries a number, and Util.OrderBy sorts on
    ''' "TIT_PRIORITY desc" descending but on "TIT_PRIORITY asc" ascending, since only a second word
    ''' containing "esc" flips it.
    ''' </summary>
    Public Property TIT_PRIORITY As Long
    Public Property TTT_NAME As String
    Public Property OWN_NAME As String
    Public Property DPT_NAME As String
    Public Property TIT_STATE As String
    Public Property TIT_ID As Long
    Public Property TIT_TASKTYPE_ID As Long
    Public Property TTT_CODE As String
    Public Property TTT_STATE As String
    Public Property DPT_STATE As String
    Public Property OWN_STATE As String
    Public Property TIT_OWNER_ID As Long
    Public Property TIT_DEPOT_ID As Long
End Class
