''' <summary>
''' An inbound type as a list value (id and description).
''' </summary>
Public Class TMT_INBOUND_TYPES_VL
    Public Property IBT_ID As Long
    Public Property IBT_DESCRIPTION As String
End Class
