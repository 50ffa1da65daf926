''' <summary>
''' Lines that an import run rejected, with the message.
''' </summary>
Public Class VMT_LOADER_LOG_VO1
    Public Property ILDRG_PROCESS_ID As Nullable(Of Long)
    Public Property ILDRG_LINE As Nullable(Of Decimal)
    Public Property ILDRG_ERROR_MESSAGE As String
End Class
