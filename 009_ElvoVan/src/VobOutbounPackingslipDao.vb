''' <summary>VOB_OUTBOUND_PACKINGSLIP_VO1 through the caller's ContextOutbound (the packing and waybill screens create it with their context).</summary>
Public Class VobOutbounPackingslipDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

End Class
