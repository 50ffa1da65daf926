''' <summary>
''' list item TMT_OWNERS_VL of the maintenance model.
''' </summary>
Public Class TMT_OWNERS_VL
    Public Property OWN_ID As Long
    Public Property OWN_NAME As String
End Class
