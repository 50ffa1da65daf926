''' <summary>
''' Type of outbound task.
''' </summary>
Public Class TOB_OUTBOUNDTASK_TYPES
    Public Property OTT_ID As Long
    Public Property OTT_NAME As String
End Class
