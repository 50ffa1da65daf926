''' <summary>
''' ContextReports: a row of table TMT_OWNER_DEPOTS.
''' </summary>
Public Class TMT_OWNER_DEPOTS
    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property ODP_DELETED As String
End Class
