''' <summary>
''' view VOB_STRATEGIES_VO1 of the maintenance model.
''' </summary>
Public Class VOB_STRATEGIES_VO1
    Public Property STR_ID As Long
    Public Property STR_NAME As String
End Class
