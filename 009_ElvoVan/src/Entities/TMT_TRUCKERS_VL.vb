''' <summary>View TMT_TRUCKERS_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_TRUCKERS_VL
    Public Property TRK_ID As Nullable(Of Long)
    Public Property TRK_NAME As String
End Class
