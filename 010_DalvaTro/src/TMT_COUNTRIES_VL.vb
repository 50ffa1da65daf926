''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_COUNTRIES_VL
    Public Property COU_ID As Long
    Public Property COU_NAME As String
End Class
