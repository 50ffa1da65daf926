''' <summary>
''' Row of TOB_OUTBOUND_ORDERS of the maintenance model.
''' </summary>
Public Class TOB_OUTBOUND_ORDERS
    Public Property OBO_ID As Long
End Class
