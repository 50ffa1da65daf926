''' <summary>
''' ContextReports: a row of table TIN_REASONS.
''' </summary>
Public Class TIN_REASONS
    Public Property RSN_ID As Long
    Public Property RSN_CODE As String
    Public Property RSN_NAME As String
    Public Property RSN_TYPE As String
    Public Property RSN_STATE As String
    Public Property RSN_DELETED As String
End Class
