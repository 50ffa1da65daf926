''' <summary>View VOB_OUTBOUND_TASKS_VO4 of ContextOutbound: the LPNs of the packing slips a dispatch task carries.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO4
    Public Property TOB_ID As Long
    Public Property TSK_ID As Nullable(Of Long)
    Public Property TPS_ID As Long
    Public Property OBO_ID As Nullable(Of Long)
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property LPN_STATE As String
End Class
