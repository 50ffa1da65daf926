''' <summary>
''' The packing report's row (PackingForm): the filters used and the number of closed cases found.
''' </summary>
Public Class VOB_PACKING_TOTALS
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property TPS_ID As Long
    Public Property TOTAL_CASES As Long
End Class
