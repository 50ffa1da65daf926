''' <summary>
''' Data source of an interface.
''' </summary>
Public Class TMT_INTERFACE_DS
    Public Property IDS_ID As Long
    Public Property IDS_INTERFACE_ID As Nullable(Of Long)
    Public Property IDS_NAME As String
    Public Property IDS_DESCRIPTION As String
    Public Property IDS_DELETED As String
End Class
