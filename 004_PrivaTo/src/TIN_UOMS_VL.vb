''' <summary>
''' list item TIN_UOMS_VL of the maintenance model.
''' </summary>
Public Class TIN_UOMS_VL
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
End Class
