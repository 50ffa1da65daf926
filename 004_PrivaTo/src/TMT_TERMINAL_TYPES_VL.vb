''' <summary>
''' list item TMT_TERMINAL_TYPES_VL of the maintenance model.
''' </summary>
Public Class TMT_TERMINAL_TYPES_VL
    Public Property TTT_ID As Long
    Public Property TTT_NAME As String
End Class
