''' <summary>
''' list item TLY_PICKING_AREAS_VL of the maintenance model.
''' </summary>
Public Class TLY_PICKING_AREAS_VL
    Public Property PKA_ID As Long
    Public Property PKA_NAME As String
End Class
