''' <summary>
''' list item TMT_INBOUND_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_INBOUND_TYPES_VL
    Public Property IBT_ID As Long
    Public Property IBT_DESCRIPTION As String
End Class
