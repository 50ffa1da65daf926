''' <summary>
''' Carries one kardex movement of an item, with Decimal quantities and a packing quantity that may
''' be absent.
''' </summary>
Public Class VIN_ITEM_KARDEX_VO1
    Public Property KAR_ID As Long
    Public Property KAR_ITEM_ID As Long
    Public Property KAR_ORDER_TYPE As String
    Public Property KAR_ORDER As String
    Public Property KAR_REASON As String
    Public Property KAR_QTY As Decimal
    Public Property KAR_QTY_PACKING As Nullable(Of Decimal)
    Public Property KAR_DATE As DateTime

End Class
