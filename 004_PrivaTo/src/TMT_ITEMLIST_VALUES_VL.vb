''' <summary>
''' list item TMT_ITEMLIST_VALUES_VL of the maintenance model.
''' </summary>
Public Class TMT_ITEMLIST_VALUES_VL
    Public Property ILV_ID As Long
    Public Property ILV_DESCRIPTION As String
End Class
