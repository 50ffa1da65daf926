''' <summary>
''' list item TMT_ITEM_LISTS_VL of the maintenance model.
''' </summary>
Public Class TMT_ITEM_LISTS_VL
    Public Property ILS_ID As Long
    Public Property ILS_NAME As String
End Class
