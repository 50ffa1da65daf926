''' <summary>
''' Row of TLY_PLATFORMS_V01 of the maintenance model.
''' </summary>
Public Class TLY_PLATFORMS_V01
    Public Property MSG_ID As Long
End Class
