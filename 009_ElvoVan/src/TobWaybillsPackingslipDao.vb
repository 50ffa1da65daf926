''' <summary>
''' Reads and writes TOB_WAYBILLS_PACKINGSLIPS, the packing slips a waybill carries, through the caller's
''' ContextOutbound; the caller saves.
''' </summary>
Public Class TobWaybillsPackingslipDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>Removes every packing slip of the waybill.</summary>
    Sub DeleteByWaybill(WaybillId As Long, UName As String)
        Context.TOB_WAYBILLS_PACKINGSLIPS.RemoveRange(Context.TOB_WAYBILLS_PACKINGSLIPS.Where(Function(p) p.WPS_WAYBILL_ID = WaybillId))
    End Sub

End Class
