''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_ITEM_CYCLE_COUNTING_VO1
    Public Property ICC_ID As Long
    Public Property ICC_ITEM_ID As Long

    Public Property ICC_FRECUENCY As String
    Public Property SCFQ_NAME As String
    Public Property ICC_INTERVAL As Long
    ''' <summary>
    ''' Both dates are non-nullable DateTime, so an unset value reads as DateTime.MinValue, not
    ''' Nothing.
    ''' </summary>
    Public Property ICC_START_DATE As DateTime
    Public Property ICC_END_DATE As DateTime
    Public Property ICC_USERTASK As String
    Public Property ICC_ALERT As String

End Class
