''' <summary>
''' Row of TMT_ITEMS of the maintenance model.
''' </summary>
Public Class TMT_ITEMS
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' Each lookup id here is Nullable: item type, the unit of measure ids and the category. Check
    ''' HasValue first, because Value throws InvalidOperationException when it is empty.
    ''' </summary>
    Public Property MAI_ITEMTYPE_ID As Nullable(Of Long)
    Public Property MAI_STATE As String
    ''' <summary>
    ''' Price and packaging are Nullable(Of Decimal). They keep exact decimal amounts and also allow
    ''' no value.
    ''' </summary>
    Public Property MAI_PRICE As Nullable(Of Decimal)
    Public Property MAI_UOM_HANDLING_ID As Nullable(Of Long)
    Public Property MAI_PACKAGING As Nullable(Of Decimal)
    Public Property MAI_DELETED As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property MAI_UOM_PACKING_ID As Nullable(Of Long)
    Public Property MAI_UOM_INBOUND_ID As Nullable(Of Long)
    Public Property MAI_UOM_OUTBOUND_ID As Nullable(Of Long)
    ''' <summary>
    ''' MAI_UOM_TRACKING, MAI_UOM_INPUTS and MAI_UOM_OUTPUTS are Strings, unlike the Nullable Long
    ''' unit ids above them.
    ''' </summary>
    Public Property MAI_UOM_TRACKING As String
    Public Property MAI_UOM_INPUTS As String
    Public Property MAI_UOM_OUTPUTS As String
    Public Property MAI_WEIGHING As String
    Public Property MAI_SERIAL_NUMBER As String
    ''' <summary>
    ''' MAI_LOT, MAI_EXPIRY_DATE and MAI_CREATED_DATE are Strings, like the same-named columns on
    ''' TMT_ITEM_TYPES. They are not Date values.
    ''' </summary>
    Public Property MAI_LOT As String
    Public Property MAI_EXPIRY_DATE As String
    Public Property MAI_CREATED_DATE As String
    ''' <summary>
    ''' Stock and picking limits are Nullable Longs. This class does not check that a minimum stays
    ''' at or below its maximum.
    ''' </summary>
    Public Property MAI_STOCK_MIN As Nullable(Of Long)
    Public Property MAI_STOCK_MAX As Nullable(Of Long)
    Public Property MAI_PICKING_MIN As Nullable(Of Long)
    Public Property MAI_PICKING_MAX As Nullable(Of Long)
    Public Property MAI_TOLERANCE As Nullable(Of Decimal)
    Public Property MAI_QA_STATE_DEFAULT As Nullable(Of Long)
    Public Property MAI_EAN13 As String
    Public Property MAI_EAN14 As String
    Public Property MAI_EAN8 As String
    Public Property MAI_GS1_128 As String
    Public Property MAI_CODE_39 As String
    Public Property MAI_SHELF_LIFE As Nullable(Of Long)
    Public Property MAI_CATEGORY_ID As Nullable(Of Long)
    Public Property MAI_CREATED_BY As String
    Public Property MAI_CREATED_ON As Date
    Public Property MAI_MODIFIED_BY As String
    Public Property MAI_MODIFIED_ON As Date
    Public Property MAI_VERSION As Long
End Class
