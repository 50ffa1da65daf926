''' <summary>
''' list item TMT_ITEMLIST_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_ITEMLIST_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
