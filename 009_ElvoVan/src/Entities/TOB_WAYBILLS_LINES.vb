''' <summary>Table TOB_WAYBILLS_LINES of ContextOutbound: one package of a waybill (its case, size, weight
''' and units). WAL_WAYPACKINGSLIP_ID holds the waybill it belongs to.</summary>
Partial Public Class TOB_WAYBILLS_LINES
    Public Property WAL_ID As Long
    Public Property WAL_WAYPACKINGSLIP_ID As Long
    Public Property WAL_CASE_ID As Nullable(Of Long)
    Public Property WAL_LPN_ID As Nullable(Of Long)
    Public Property WAL_WIDTH As Decimal
    Public Property WAL_HEIGHT As Decimal
    Public Property WAL_DEPTH As Decimal
    Public Property WAL_VOLUME As Decimal
    Public Property WAL_WEIGHT As Decimal
    Public Property WAL_QTY As Decimal
    Public Property WAL_CREATED_BY As String
    Public Property WAL_CREATED_ON As Date
    Public Property WAL_MODIFIED_BY As String
    Public Property WAL_MODIFIED_ON As Date
    Public Property WAL_VERSION As Long
    Public Property WAL_DELETED As String
End Class
