''' <summary>View VOB_PICKINGLINE_ITEMS_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKINGLINE_ITEMS_VO1
    Public Property TPK_ID As Decimal
    Public Property TPL_ID As Nullable(Of Long)
    Public Property ITU_EAN_CODE As String
    Public Property ITU_EACH_VALUE As Nullable(Of Decimal)
    Public Property ITU_UOM_TYPE As String
End Class
