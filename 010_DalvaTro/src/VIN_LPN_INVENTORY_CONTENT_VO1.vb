''' <summary>
''' ContextReports: a row of VIN_LPN_INVENTORY_CONTENT_VO1.
''' </summary>
Public Class VIN_LPN_INVENTORY_CONTENT_VO1
    ''' <summary>
    ''' Every quantity, price, packaging, creation date and day count below is nullable, so readers
    ''' must handle Nothing.
    ''' </summary>
    Public Property LPI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_CODE As String
    Public Property LPS_DESCRIPTION As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property LPI_LOT As String
    Public Property LPI_SERIAL As String
    Public Property LPN_LOCATION As String
    Public Property MAI_PACKAGING As Decimal?
    ''' <summary>
    ''' Pairs with unit UOM_PR, as LPI_QTY_SC pairs with UOM_SC.
    ''' </summary>
    Public Property LPI_QTY_PR As Decimal?
    Public Property UOM_PR As String
    Public Property LPI_QTY_SC As Decimal?
    Public Property UOM_SC As String
    Public Property LPI_CREATED_ON As Date?
    Public Property MAI_UNIT_PRICE As Decimal?
    Public Property MAI_TOTAL_PRICE As Decimal?
    ''' <summary>
    ''' A Decimal rather than a whole number, so it may carry fractions.
    ''' </summary>
    Public Property LPI_DAYS As Decimal?
End Class
