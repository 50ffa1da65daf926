''' <summary>TOB_OUTBOUND_ORDERLINES through the caller's ContextOutbound (the packing and waybill screens create it with their context).</summary>
Public Class TobOutboundDetOrdersDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

End Class
