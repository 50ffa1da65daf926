''' <summary>
''' list item TMT_OUTBOUND_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_OUTBOUND_TYPES_VL
    Public Property OBT_ID As Long
    Public Property OBT_DESCRIPTION As String
End Class
