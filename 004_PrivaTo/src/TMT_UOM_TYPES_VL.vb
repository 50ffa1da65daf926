''' <summary>
''' list item TMT_UOM_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_UOM_TYPES_VL
    Public Property UOT_ID As Long
    Public Property UOT_NAME As String
End Class
