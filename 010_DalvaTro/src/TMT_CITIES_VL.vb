''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_CITIES_VL
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
End Class
