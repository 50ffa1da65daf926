''' <summary>
''' Row of TIN_PACKING_SLIP of the maintenance model.
''' </summary>
Public Class TIN_PACKING_SLIP
    Public Property TPS_ID As Long
End Class
