''' <summary>Table TMT_INTERFACE_DS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_INTERFACE_DS
    Public Property IDS_DEPOT_ID As Long
    Public Property IDS_DELETED As String
    Public Property IDS_HOSTNAME As String
    Public Property IDS_OWNER_ID As Nullable(Of Long)
    Public Property IDS_PASSWORD As String
    Public Property IDS_PORT As String
    Public Property IDS_SERVICE_NAME As String
    Public Property IDS_USERNAME As String
End Class
