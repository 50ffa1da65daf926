''' <summary>
''' Holds just the ID and description properties that the full item-type class also declares.
''' </summary>
Public Class TMT_ITEM_TYPES_VL
    Public Property ITT_ID As Long
    Public Property ITT_DESCRIPTION As String
End Class
