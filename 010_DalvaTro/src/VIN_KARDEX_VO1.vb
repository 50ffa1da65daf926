''' <summary>
''' Carries one movement row as plain auto-implemented properties with no methods, so callers fill
''' and read it directly. Until set, the non-nullable numbers read zero and KAR_DATE reads
''' Date.MinValue.
''' </summary>
Public Class VIN_KARDEX_VO1
    Public Property KAR_ID As Long

    Public Property KAR_OWNER_ID As Long

    Public Property KAR_DEPOT_ID As Long

    Public Property KAR_DATE As Date

    Public Property KAR_REASON As String

    Public Property KAR_ORDER_TYPE As String

    Public Property KAR_PACKING_SLIP_ID As Long?

    Public Property KAR_ORDER_ID As Long?

    Public Property KAR_ORDER As String

    Public Property KAR_ITEM_ID As Long

    Public Property MAI_SKU2 As String

    Public Property MAI_SKU As String

    Public Property MAI_DESCRIPTION As String

    Public Property TRL_LPI_LOT As String

    ''' <summary>
    ''' Nullable Date, so a missing value stays Nothing rather than showing the minimum date that an
    ''' unset KAR_DATE would.
    ''' </summary>
    Public Property TRL_LPI_EXPIRY_DATE As Date?


    Public Property KAR_QTY As Decimal

    Public Property KAR_BALANCE As Decimal

    Public Property UOM_CODE As String

    Public Property TRL_LPI_WEIGHT As Decimal?

    Public Property KAR_PRICETAX As Decimal?

    Public Property KAR_PRICETAX_BALANCE As Decimal?

    Public Property PRV_UID As String

    Public Property PRV_NAME As String

    Public Property CST_CODE As String

    Public Property CST_NAME As String

    Public Property STR_CODE As String

    Public Property STR_NAME As String

End Class
