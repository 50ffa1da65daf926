''' <summary>
''' list item TLY_PLATFORMS_AREAS_VL of the maintenance model.
''' </summary>
Public Class TLY_PLATFORMS_AREAS_VL
    Public Property PTA_ID As Long
    Public Property PTA_DESCRIPTION As String
End Class
