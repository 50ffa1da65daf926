''' <summary>
''' ContextReports: a row of TMT_PLANTS.
''' </summary>
Public Class TMT_PLANTS
    Public Property PLT_ID As Long
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_CITY_ID As Long
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String
End Class
