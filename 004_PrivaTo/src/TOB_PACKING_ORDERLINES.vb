''' <summary>
''' Row of TOB_PACKING_ORDERLINES of the maintenance model.
''' </summary>
Public Class TOB_PACKING_ORDERLINES
    Public Property POL_ID As Long
End Class
