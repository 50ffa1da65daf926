''' <summary>Table TIB_INBOUND_ORDERS_PREVIEW of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TIB_INBOUND_ORDERS_PREVIEW
End Class
