''' <summary>
''' ContextReports: a row of table TMT_CARRIERS.
''' </summary>
Public Class TMT_CARRIERS
    Public Property CRR_ID As Long
    Public Property CRR_OWNER_ID As Long
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_STATE As String
    Public Property CRR_DELETED As String
End Class
