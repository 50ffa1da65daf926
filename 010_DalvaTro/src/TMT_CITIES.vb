''' <summary>
''' ContextReports: a row of table TMT_CITIES.
''' </summary>
Public Class TMT_CITIES
    Public Property CIT_ID As Long
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_DEP_ID As Long
    Public Property CIT_STATE As String
    Public Property CIT_DELETED As String
End Class
