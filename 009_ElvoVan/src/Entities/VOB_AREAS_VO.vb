''' <summary>View VOB_AREAS_VO of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_AREAS_VO
End Class
