''' <summary>
''' A record of auto-properties with no logic; its IDs are Decimal and default to 0, and QST_ENABLED
''' is text rather than Boolean.
''' </summary>
Public Class VMT_QUALITY_STATES_VO1

    Public Property QST_ID() As Decimal
    Public Property QST_OWNER_ID() As Decimal
    Public Property QST_CODE() As String
    Public Property QST_NAME() As String
    Public Property QST_QA_TYPE_CODE() As String
    Public Property QST_ENABLED() As String
    Public Property QA_STATE_TYPE_NAME() As String


End Class
