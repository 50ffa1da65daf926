''' <summary>
''' Auto-property holder with no logic; STR_STATE and STR_DEFAULT accept any string, and unset ids
''' read as 0.
''' </summary>
Public Class VOB_STRATEGIES_VO1

    Property STR_ID() As Long
    Property STR_NAME() As String
    Property STR_DESCRIPTION() As String
    Property STR_OWNER_ID() As Long
    Property STR_DEPOT_ID() As Long
    Property STR_STATE() As String
    Property STR_DEFAULT() As String

End Class
