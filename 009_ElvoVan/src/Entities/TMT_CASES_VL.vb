''' <summary>View TMT_CASES_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TMT_CASES_VL
    Public Property CSE_ID As Long
    Public Property CSE_DESCRIPTION As String
End Class
