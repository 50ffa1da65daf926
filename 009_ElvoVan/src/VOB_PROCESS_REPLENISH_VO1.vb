''' <summary>
''' Auto-property holder grouping PRP_ identifiers, item text, handling and packing quantities with
''' their unit codes, LPN_SRC and LPN_DST codes with descriptions, and LPI_ lot details.
''' PRP_QTY_HANDLING is a plain Decimal that reads 0 when unset, whereas PRP_QTY_PACKING and both
''' LPI_ dates are nullable and stay Nothing.
''' </summary>
Public Class VOB_PROCESS_REPLENISH_VO1

    Property PRP_ID() As Long
    Property PRP_GROUP_PROCESS_ID() As Long
    Property PRP_PROCESS_ID() As Long
    Property PRP_OWNER_ID() As Long
    Property PRP_DEPOT_ID() As Long

    Property MAI_SKU() As String
    Property MAI_DESCRIPTION() As String

    Property PRP_QTY_HANDLING() As Decimal
    Property UOM_HANDLING_CODE() As String
    Property PRP_QTY_PACKING() As Decimal?
    Property UOM_PACKING_CODE() As String

    Property LPN_SRC_CODE() As String
    Property PRP_LPN_LOCATION_SRC_DESC() As String
    Property LPN_DST_CODE() As String
    Property PRP_LPN_LOCATION_DST_DESC() As String

    Property LPI_LOT() As String
    Property LPI_CREATED_DATE() As Date?
    Property LPI_EXPIRY_DATE() As Date?
    Property LPI_SERIAL() As String

End Class
