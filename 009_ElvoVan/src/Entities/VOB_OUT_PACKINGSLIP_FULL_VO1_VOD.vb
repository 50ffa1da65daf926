''' <summary>A row of view VOB_OUT_PACKINGSLIP_FULL_VO1 handed to the packing slip reports (the same columns).</summary>
Partial Public Class VOB_OUT_PACKINGSLIP_FULL_VO1_VOD
    ''' <summary>
    ''' The 56 properties mirror VOB_OUT_PACKINGSLIP_FULL_VO1 in name, type and order, so a row can
    ''' be copied across one property at a time. Changing one class without the other breaks that
    ''' correspondence.
    ''' </summary>
    Public Property PSL_ID As Long
    Public Property TPS_ID As Long
    ''' <summary>
    ''' TPS_DATE, PSL_CREATED_DATE and PSL_EXPIRY_DATE arrive as text. A report that shows or groups
    ''' by them uses the string as given unless it parses it first.
    ''' </summary>
    Public Property TPS_DATE As String
    Public Property TPS_ORDER_TYPE As String
    ''' <summary>
    ''' The TPS_, OBO_, POL_, MAI_ and PLS_/PSL_ identifiers below are Nullable Long, unlike PSL_ID
    ''' and TPS_ID. A lookup by any of them must handle Nothing.
    ''' </summary>
    Public Property TPS_ORDER_ID As Nullable(Of Long)
    Public Property TPS_OWNER_ID As Nullable(Of Long)
    Public Property TPS_DEPOT_ID As Nullable(Of Long)
    Public Property TPS_PLATFORM_ID As Nullable(Of Long)
    Public Property TPS_TRAFICCONTROL_ID As Nullable(Of Long)
    Public Property TPS_NOTES As String
    Public Property TPS_STATE As String
    Public Property OBO_ID As Nullable(Of Long)
    Public Property OBO_OUTBOUNDTYPE_ID As Nullable(Of Long)
    Public Property OBT_DESCRIPTION As String
    Public Property OBO_ORDER As String
    Public Property OBO_ORDER2 As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property TTC_PLATE As String
    Public Property TRK_NAME As String
    Public Property PTF_DESCRIPTION As String
    Public Property CST_NAME As String
    Public Property CST_UID As String
    Public Property STR_CODE As String
    Public Property STR_NAME As String
    Public Property STR_ADDRESS As String
    Public Property CIT_NAME As String
    Public Property OWN_NAME As String
    Public Property OWN_UID As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_PHONE1 As String
    Public Property OWN_PHONE2 As String
    Public Property POL_OUTBOUNDORDER_ID As Nullable(Of Long)
    ''' <summary>
    ''' CASES and PCL_WEIGHT are Nullable Decimal. A sum over rows where one is Nothing yields
    ''' Nothing unless each value is defaulted first.
    ''' </summary>
    Public Property CASES As Nullable(Of Decimal)
    Public Property PCL_WEIGHT As Nullable(Of Decimal)
    Public Property PRO_IDS As String
    Public Property MAI_ID As Nullable(Of Long)
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property PSL_LOT As String
    Public Property PSL_CREATED_DATE As String
    Public Property PSL_EXPIRY_DATE As String
    Public Property PSL_SERIAL As String
    Public Property PSL_QST_CODE As String
    Public Property PSL_PRICETAX As Nullable(Of Decimal)
    ''' <summary>
    ''' PSL_QTY_PR and PSL_QTY_SC are separate nullable quantities, and PSL_UOM_PR is plain text.
    ''' This class has no code that relates or converts them.
    ''' </summary>
    Public Property PSL_QTY_PR As Nullable(Of Decimal)
    Public Property PSL_QTY_SC As Nullable(Of Decimal)
    Public Property PSL_UOM_PR As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_CODE As String
    Public Property OBO_STORE_TOWN As String
    Public Property OBO_STORE_NEIGHBORHOOD As String
    Public Property CST_PHONE1 As String
    Public Property PLS_PKO_ID As Nullable(Of Long)
    Public Property PSL_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property OBO_STORE_PHONE As String
End Class
