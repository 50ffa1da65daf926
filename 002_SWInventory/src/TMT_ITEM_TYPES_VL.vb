''' <summary>
''' An item type as a list value.
''' </summary>
Public Class TMT_ITEM_TYPES_VL
    Public Property ITT_ID As Long
    Public Property ITT_DESCRIPTION As String
End Class
