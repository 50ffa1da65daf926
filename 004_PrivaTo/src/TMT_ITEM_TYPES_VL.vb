''' <summary>
''' list item TMT_ITEM_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_ITEM_TYPES_VL
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_ID As Long
End Class
