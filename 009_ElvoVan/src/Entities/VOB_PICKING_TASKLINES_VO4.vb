''' <summary>View VOB_PICKING_TASKLINES_VO4 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKLINES_VO4
    Public Property TPK_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property TPL_QTY As Nullable(Of Decimal)
    Public Property TPL_QTY_SELECTED As Nullable(Of Decimal)
    Public Property TPL_QTY_VALIDATED As Nullable(Of Decimal)
    Public Property ORDEN_LECTURA As String
    Public Property ORDEN As String
End Class
