''' <summary>
''' Three plain data classes with auto-implemented public properties and no behaviour of their own.
''' Each class holds one row of values, and the property names carry table-style prefixes such as
''' OBO_, OOL_ and TSK_. The classes do not refer to each other, share no state and need no call
''' order, so a caller simply sets and reads properties. Nullable (?) properties can hold Nothing,
''' while non-nullable ones read as 0 or the minimum Date until set.
''' </summary>
Public Class VOB_INCOMPLETE_SHIPMENTS_VO1
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' TPS_DATE is nullable here, whereas VOB_DELIVERY_ORDERS_VO1 declares it as a plain Date.
    ''' </summary>
    Public Property TPS_DATE As Date?
    ''' <summary>
    ''' Both quantities can be Nothing, and VB arithmetic with a Nothing operand gives Nothing
    ''' rather than zero.
    ''' </summary>
    Public Property OOL_QTY As Decimal?
    Public Property OOL_QTY_DELIVERY As Decimal?
End Class

Public Class VOB_DELIVERY_ORDERS_VO1
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_OWNER_ID As Long
    Public Property OWN_NAME As String
    Public Property OBO_DEPOT_ID As Long
    Public Property DPT_NAME As String
    Public Property OBO_CUSTOMER_ID As Long
    Public Property OBO_PURCHASE_ORDER As String
    Public Property CST_NAME As String
    Public Property CST_UID As String
    ''' <summary>
    ''' This id is Decimal? rather than Long, so turning it into a Long needs a check for Nothing.
    ''' </summary>
    Public Property OBO_STORE_CITY_ID As Decimal?
    Public Property OBO_STORE_ADDRESS As String
    Public Property CIT_NAME As String
    Public Property CIT_DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property DEP_ABBR As String
    Public Property OOL_QTY As Decimal?
    Public Property OOL_QTY_DELIVERY As Decimal?
    Public Property OOL_PRICE As Decimal?
    Public Property OOL_TAXES As Decimal?
    Public Property OOL_PRICETAX As Decimal?
    Public Property WAY_ID As Long
    Public Property WAL_QTY As Decimal?
    Public Property WAL_WEIGHT As Decimal?
    ''' <summary>
    ''' WAY_COST is a plain Decimal, so an unset cost reads as 0, unlike the nullable OOL_ amounts.
    ''' </summary>
    Public Property WAY_COST As Decimal
    Public Property CRR_ID As Long
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property TPS_ID As Long
    Public Property TPS_DATE As Date
End Class

Public Class VOB_OUTBOUND_TASKS_VO1
    Public Property TOB_ID As Long
    Public Property TSK_ID As Long
    ''' <summary>
    ''' Unlike the other ids, the task user can be Nothing.
    ''' </summary>
    Public Property TSK_USER_ID As Long?
    Public Property OTP_PACKINGSLIPS As String
    Public Property TPS_ORDERS As String
    Public Property TTT_NAME As String
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property USR_NAME As String
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Date?
    ''' <summary>
    ''' The elapsed time is kept as text, so its format is not checked here.
    ''' </summary>
    Public Property TSK_ELAPSED_TIME As String
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_MODIFIED_BY As String
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
    Public Property TSK_PROGRESS As Decimal?
    Public Property TSK_REMAINING As Decimal?
    Public Property TSK_TOTAL As Decimal?
    Public Property TSK_PERCENT As Decimal?
    Public Property TOB_LOCATIONDST_TYPE As String
    Public Property TOB_LOCATIONDST_ID As Long?
    Public Property TOB_LOCATIONDST As String
    Public Property OBO_TRACKING_NUMBER As String
End Class
