''' <summary>Table TMT_COUNTRIES of ContextOutbound; columns as in database/tables/TMT_COUNTRIES.sql.</summary>
Partial Public Class TMT_COUNTRIES
    Public Property COU_ID As Long
    Public Property COU_CODE As String
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property COU_DELETED As String
End Class
