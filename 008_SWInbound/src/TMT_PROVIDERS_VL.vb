''' <summary>
''' A supplier as a list value (id and name).
''' </summary>
Public Class TMT_PROVIDERS_VL
    Public Property PRV_ID As Long
    Public Property PRV_NAME As String
End Class
