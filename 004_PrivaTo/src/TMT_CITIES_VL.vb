''' <summary>
''' list item TMT_CITIES_VL of the maintenance model.
''' </summary>
Public Class TMT_CITIES_VL
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
End Class
