''' <summary>View VIN_LPNITEMS_VO1 of ContextOutbound; columns as in 002_SWInventory/src/VIN_LPNITEMS_VO1.vb.</summary>
Partial Public Class VIN_LPNITEMS_VO1
    Public Property LPI_ID As Long
    Public Property LPI_LPN_ID As Long
    Public Property LPN_CODE As String
    ''' <summary>
    ''' LPN_OWNER_ID and LPN_DEPOT_ID appear here but not in VO2, VO3 or VO4, so only this view can
    ''' be filtered by owner and depot. Both are nullable.
    ''' </summary>
    Public Property LPN_OWNER_ID As Nullable(Of Long)
    Public Property LPN_DEPOT_ID As Nullable(Of Long)
    Public Property LPN_LOCATION As String
    Public Property LPI_ITEM_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property ITT_DESCRIPTION As String
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    Public Property MAI_PACKAGING As Decimal?
    ''' <summary>
    ''' LPI_QTY, LPI_QTY_BOOKING and LPI_QTY_AVAILABLE are non-nullable Decimals. The view supplies
    ''' each one, and this class derives none of them from the others.
    ''' </summary>
    Public Property LPI_QTY As Decimal
    Public Property LPI_QTY_BOOKING As Decimal
    Public Property LPI_QTY_AVAILABLE As Decimal
    Public Property LPI_EACH_QTY As Decimal
    Public Property LPI_PACKING_QTY As Decimal?
    Public Property LPI_LOT As String
    Public Property LPI_SERIAL As String
    Public Property LPI_EXPIRY_DATE As Date?
    Public Property LPI_CREATED_DATE As Date?
    Public Property LPI_INBOUND_DATE As Date?
    Public Property LPI_WEIGHT As Decimal?
    Public Property QST_NAME As String
    ''' <summary>
    ''' LST_DESCRIPTION, MAI_PRICE, MAI_SLOTTING_CLASSIFICATION, MAI_STATE and UOM_SEC_DESCRIPTION
    ''' are columns VO1 has beyond VO2 to VO4. MAI_PRICE is nullable here, while VMT_ITEMS_VO1 holds
    ''' it as a plain Decimal.
    ''' </summary>
    Public Property LST_DESCRIPTION As String
    Public Property MAI_PRICE As Nullable(Of Decimal)
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property MAI_STATE As String
    Public Property UOM_SEC_DESCRIPTION As String
End Class
