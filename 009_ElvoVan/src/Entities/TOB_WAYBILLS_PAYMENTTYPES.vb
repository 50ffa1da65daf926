''' <summary>Table TOB_WAYBILLS_PAYMENTTYPES of ContextOutbound: how a waybill is paid (PAY_CODE goes to
''' the courier).</summary>
Partial Public Class TOB_WAYBILLS_PAYMENTTYPES
    Public Property PAY_ID As Long
    Public Property PAY_CODE As String
    Public Property PAY_NAME As String
    Public Property PAY_DELETED As String
End Class
