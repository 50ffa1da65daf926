''' <summary>
''' Plain data holder for inventory value and volume figures per owner, depot and date. Every
''' measure is held as a Decimal.
''' </summary>
Public Class VIN_INTENTORY_HISTORY_VOLUME_V1
    Public Property LIH_OWNER_ID As Long
    Public Property LIH_DEPOT_ID As Long
    Public Property LIH_DATE As Date
    Public Property CANTIDAD_REFERENCIAS As Decimal
    Public Property PRECIO As Decimal
    Public Property CANTIDAD_BODEGA As Decimal
    Public Property PRECIO_X_CANTIDAD As Decimal
    Public Property VOLUMEN As Decimal
    Public Property VOLUMEN_X_CANTIDAD As Decimal
    Public Property VALORTOTALM3 As Decimal


End Class
