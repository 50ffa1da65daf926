''' <summary>
''' Row of TMT_DEPARTMENTS of the maintenance model.
''' </summary>
Public Class TMT_DEPARTMENTS
    Public Property DEP_ID As Long
    Public Property DEP_CODE As String
    Public Property DEP_NAME As String
    Public Property DEP_ABBR As String
    Public Property DEP_COUNTRY_ID As Long
    Public Property DEP_STATE As String
    Public Property DEP_DELETED As String
End Class
