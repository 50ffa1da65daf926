''' <summary>
''' Reads and writes TOB_WAYBILLS_PACKINGSLIPS, the packing slips a waybill carries, through the caller's
''' ContextOutbound; the caller saves.
''' </summary>
Public Class TobWaybillsPackingslipDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>Adds the packing slip to the waybill.</summary>
    Sub Create(WaybillId As Long, PackingSlipId As Long, UName As String)
        Context.TOB_WAYBILLS_PACKINGSLIPS.Add(New TOB_WAYBILLS_PACKINGSLIPS With {.WPS_WAYBILL_ID = WaybillId, .WPS_PACKINGSLIP_ID = PackingSlipId, .WPS_CREATED_BY = UName, .WPS_CREATED_ON = Now, .WPS_MODIFIED_BY = UName, .WPS_MODIFIED_ON = Now, .WPS_VERSION = 1, .WPS_DELETED = "N"})
    End Sub

    ''' <summary>Removes every packing slip of the waybill.</summary>
    Sub DeleteByWaybill(WaybillId As Long, UName As String)
        Context.TOB_WAYBILLS_PACKINGSLIPS.RemoveRange(Context.TOB_WAYBILLS_PACKINGSLIPS.Where(Function(p) p.WPS_WAYBILL_ID = WaybillId))
    End Sub

End Class
