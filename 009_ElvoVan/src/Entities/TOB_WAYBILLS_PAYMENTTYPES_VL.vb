''' <summary>View TOB_WAYBILLS_PAYMENTTYPES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_WAYBILLS_PAYMENTTYPES_VL
    Public Property PAY_ID As Long
    Public Property PAY_NAME As String
End Class
