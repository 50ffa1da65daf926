''' <summary>
''' list item TMT_PLANTS_VL of the maintenance model.
''' </summary>
Public Class TMT_PLANTS_VL
    Public Property PLT_ID As Long
    Public Property PLT_NAME As String
End Class
