''' <summary>Table TMT_DEPARTMENTS of ContextOutbound; columns as in database/tables/TMT_DEPARTMENTS.sql.</summary>
Partial Public Class TMT_DEPARTMENTS
    Public Property DEP_ID As Long
    Public Property DEP_CODE As String
    Public Property DEP_NAME As String
    Public Property DEP_ABBR As String
    Public Property DEP_COUNTRY_ID As Long
    Public Property DEP_STATE As String
    Public Property DEP_DELETED As String
End Class
