''' <summary>
''' list item TMT_DEPOTS_VL of the maintenance model.
''' </summary>
Public Class TMT_DEPOTS_VL
    Public Property DPT_ID As Long
    Public Property DPT_NAME As String
End Class
