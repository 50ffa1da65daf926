''' <summary>View VOB_PICKING_PROCESSLINES_VO3 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_PROCESSLINES_VO3
End Class
