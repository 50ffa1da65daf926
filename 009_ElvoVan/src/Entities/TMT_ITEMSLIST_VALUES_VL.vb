''' <summary>The values of an item list, for combo boxes.</summary>
Partial Public Class TMT_ITEMSLIST_VALUES_VL
    Public Property ILV_ID As Long
    Public Property ILV_DESCRIPTION As String
End Class
