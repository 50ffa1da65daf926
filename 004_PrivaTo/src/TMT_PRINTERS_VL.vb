''' <summary>
''' list item TMT_PRINTERS_VL of the maintenance model.
''' </summary>
Public Class TMT_PRINTERS_VL
    Public Property PRT_ID As Long
    Public Property PRT_NAME As String
End Class
