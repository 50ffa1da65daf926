''' <summary>View VMT_LOADER_LOG_VO1 of ContextOutbound: the log lines of an order import run.</summary>
Partial Public Class VMT_LOADER_LOG_VO1
    Public Property ILDRG_PROCESS_ID As Long
    Public Property ILDRG_LINE As Long
    Public Property ILDRG_ERROR_MESSAGE As String
End Class
