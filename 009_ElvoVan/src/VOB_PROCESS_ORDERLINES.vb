''' <summary>
''' Two property-only data holders with no logic: the first groups PRO_, POL_, OBO_ and OOS_ fields
''' into one flat record, and the second groups PRO_, OBO_, MAI_ and UOM_ fields with a set of
''' nullable OOL_ quantity figures.
''' </summary>
Public Class VOB_PROCESS_ORDERLINES_VO1
    ''' <summary>
    ''' Long ids default to 0 when never assigned, so an unset id cannot be told apart from a real
    ''' 0.
    ''' </summary>
    Public Property PRO_ID() As Long
    Public Property PRO_DESCRIPTION() As String
    Public Property PRO_STATE() As String
    Public Property PRO_OWNER_ID() As Long
    Public Property PRO_DEPOT_ID() As Long
    ''' <summary>
    ''' String flags start as Nothing, and no set of allowed values is enforced here.
    ''' </summary>
    Public Property PRO_DELETED() As String
    Public Property PRO_ENABLED() As String
    Public Property PRO_TYPE() As String
    ''' <summary>
    ''' Nothing in this class links POL_PROCESS_ID to PRO_ID, so whoever fills the object must set
    ''' both.
    ''' </summary>
    Public Property POL_ID() As Long
    Public Property POL_PROCESS_ID() As Long
    Public Property POL_OUTBOUNDORDER_ID() As Long
    Public Property POL_VERSION() As Long
    Public Property POL_DELETED() As String
    ''' <summary>
    ''' Date is a value type, so an unassigned date reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property POL_MODIFIED_ON() As Date
    Public Property POL_MODIFIED_BY() As String
    Public Property POL_CREATED_BY() As String
    Public Property POL_CREATED_ON() As Date
    '****
    Public Property OBO_ID() As Long
    Public Property OBO_ORDER() As String
    Public Property OBO_OWNER_ID() As Long
    Public Property OBO_DEPOT_ID() As Long
    Public Property OBO_CUSTOMER_ID() As Long
    Public Property OOS_DESCRIPTION() As String
    '****
End Class
'****
Public Class VOB_PROCESS_ORDERLINES_VO2
    Public Property PRO_ID() As Long
    Public Property OBO_ID() As Long
    Public Property OBO_ORDER As String
    Public Property OBO_ORDER2 As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_INVOICE As String
    Public Property MAI_ID() As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_ID() As Long
    Public Property UOM_DESCRIPTION As String
    '****
    Public Property MAI_PACKAGING() As Nullable(Of Decimal)
    ''' <summary>
    ''' No _CSE or _MOD value is computed here, so each must be filled alongside its base quantity.
    ''' </summary>
    Public Property OOL_QTY() As Nullable(Of Decimal)
    Public Property OOL_QTY_CSE() As Nullable(Of Decimal)
    Public Property OOL_QTY_MOD() As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED() As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED_CSE() As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED_MOD() As Nullable(Of Decimal)
    Public Property OOL_QTY_ALLOCATED() As Nullable(Of Decimal)
    Public Property OOL_QTY_ALLOCATED_CSE() As Nullable(Of Decimal)
    Public Property OOL_QTY_ALLOCATED_MOD() As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED() As Nullable(Of Decimal)
    Public Property OOOL_QTY_PICKED_CSE() As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED_MOD() As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY() As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY_CSE() As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY_MOD() As Nullable(Of Decimal)
    '****
End Class
'****
