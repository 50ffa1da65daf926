''' <summary>
''' view VMT_INVENTORY_TYPES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_INVENTORY_TYPES_VO1
    Public Property IVT_ID As Long
End Class
