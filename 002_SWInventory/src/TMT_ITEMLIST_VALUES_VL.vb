''' <summary>
''' A value of an item list as a list value.
''' </summary>
Public Class TMT_ITEMLIST_VALUES_VL
    Public Property ILV_ID As Long
    Public Property ILV_DESCRIPTION As String
End Class
