''' <summary>
''' Holds one connection log entry as plain properties: a user name, a terminal UID, dates, a log
''' type and an app version, plus references to a depot and an owner. Nothing here keeps those
''' references in step with LOG_DEPOT_ID or LOG_OWNER_ID.
''' </summary>
Public Class TRP_CONNECTION_LOGS

    Public Property LOG_ID As Long
    Public Property LOG_USER_NAME As String
    Public Property LOG_TERMINAL_UID As String
    Public Property LOG_DATE As Date
    Public Property LOG_OWNER_ID As Long
    Public Property LOG_DEPOT_ID As Long
    Public Property LOG_LOG_TYPE As String
    Public Property LOG_CREATED_BY As String
    Public Property LOG_CREATED_ON As Date
    Public Property LOG_VERSION As Short
    Public Property LOG_DELETED As String
    Public Property LOG_APP_VERSION As String

    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
