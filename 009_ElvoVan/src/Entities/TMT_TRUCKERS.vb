''' <summary>Table TMT_TRUCKERS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_TRUCKERS
    Public Property TRK_STATE As String
    Public Property TRK_DELETED As String
    Public Property TRK_NAME As String
    Public Property TRK_ID As Nullable(Of Long)
End Class
