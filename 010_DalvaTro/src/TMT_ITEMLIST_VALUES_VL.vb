''' <summary>
''' Holds a numeric ID and a description, with no behavior.
''' </summary>
Public Class TMT_ITEMLIST_VALUES_VL

    Public Property ILV_ID As Long

    Public Property ILV_DESCRIPTION As String

End Class
