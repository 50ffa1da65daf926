''' <summary>TOB_OUTBOUND_TASKS through the caller's ContextOutbound (the packing and waybill screens create it with their context).</summary>
Public Class TobOutboundTasksDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

End Class
