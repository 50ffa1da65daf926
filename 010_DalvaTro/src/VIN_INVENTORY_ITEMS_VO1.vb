''' <summary>
''' Plain data holder for an inventory item row with ids, SKU codes and descriptive text. The three
''' quantity fields are nullable Decimals, so a missing value stays Nothing instead of zero.
''' </summary>
Public Class VIN_INVENTORY_ITEMS_VO1
    Public Property MAI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property UOM_DESCRIPTION As String
    Public Property LPI_QTY As Decimal?
    Public Property LPI_QTY_AVAILABLE As Decimal?
    Public Property LPI_QTY_BOOKED As Decimal?
End Class
