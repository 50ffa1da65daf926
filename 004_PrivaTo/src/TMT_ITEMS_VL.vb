''' <summary>
''' list item TMT_ITEMS_VL of the maintenance model.
''' </summary>
Public Class TMT_ITEMS_VL
    Public Property MAI_ID As Long
    Public Property MAI_DESCRIPTION As String
End Class
