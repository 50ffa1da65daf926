''' <summary>
''' list item TMT_COUNTRIES_VL of the maintenance model.
''' </summary>
Public Class TMT_COUNTRIES_VL
    Public Property COU_ID As Long
    Public Property COU_NAME As String
End Class
