''' <summary>Table TOB_OUTBOUNDTASK_PSLIPS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_OUTBOUNDTASK_PSLIPS
    Public Property OTP_ID As Long
    Public Property OTP_CREATED_BY As String
    Public Property OTP_CREATED_ON As Nullable(Of Date)
    Public Property OTP_DELETED As String
    Public Property OTP_MODIFIED_BY As String
    Public Property OTP_MODIFIED_ON As Nullable(Of Date)
    Public Property OTP_VERSION As Nullable(Of Long)
    Public Property OTP_CONFIRMED As String
    Public Property OTP_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property OTP_OUTBOUNDTASK_ID As Nullable(Of Long)
End Class
