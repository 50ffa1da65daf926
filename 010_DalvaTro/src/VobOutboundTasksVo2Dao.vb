''' <summary>
''' Outbound (dispatch) tasks per packing slip, customer and city: VOB_OUTBOUND_TASKS_VO2 and, with
''' process and creation date, VOB_OUTBOUND_TASKS_VO3.
''' </summary>
Public Class VobOutboundTasksVo2Dao
    ''' <summary>
    ''' The reports context that both queries read; the constructor sets it, and nothing else in the
    ''' class changes it.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        ' The caller creates the context and passes it in; nothing in this class opens or disposes
        ' it.
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Zero ids and an empty purchase order are no filter.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0) As List(Of VOB_OUTBOUND_TASKS_VO2)
        ' An empty or Nothing purchase order makes AnyPurchase True, so the purchase test below
        ' passes every row. The ids use 0 the same way, so a call with only OwnerId and DepotId
        ' returns all the tasks of that owner and depot.
        Dim AnyPurchase As Boolean = String.IsNullOrEmpty(Purchase)
        ' Owner and depot are always filtered. ToList runs the query at once, and rows come sorted
        ' by task and then by packing slip: task 7 with slips 9 and 3 comes back as (7,3), (7,9).
        Return (From o In Context.VOB_OUTBOUND_TASKS_VO2
                Where o.TPS_OWNER_ID = OwnerId AndAlso o.TPS_DEPOT_ID = DepotId AndAlso (TaskId = 0 OrElse o.TOB_ID = TaskId) _
                    AndAlso (OutboundOrderId = 0 OrElse o.OBO_ID = OutboundOrderId) AndAlso (AnyPurchase OrElse o.OBO_PURCHASE_ORDER = Purchase) _
                    AndAlso (PackinSlipId = 0 OrElse o.TPS_ID = PackinSlipId) AndAlso (CustomerId = 0 OrElse o.CST_ID = CustomerId) _
                    AndAlso (CityId = 0 OrElse o.CIT_ID = CityId)
                Order By o.TOB_ID, o.TPS_ID
                Select o).ToList()
    End Function

    ''' <summary>
    ''' The VO2 filters plus the process (0 every process) and, with FilterDate, the task's creation
    ''' between DateBegin and DateEnd.
    ''' </summary>
    Public Function GetByFilter3(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0, Optional ProcessId As Long = 0, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3)
        ' Purchase order follows the same rule as in GetByFilter.
        Dim AnyPurchase As Boolean = String.IsNullOrEmpty(Purchase)
        ' With FilterDate, both bounds are inclusive and both are applied. A bound left at Nothing
        ' stays Date.MinValue and does not open that side, so a caller filtering by date must pass
        ' both.
        Return (From o In Context.VOB_OUTBOUND_TASKS_VO3
                Where o.TPS_OWNER_ID = OwnerId AndAlso o.TPS_DEPOT_ID = DepotId AndAlso (TaskId = 0 OrElse o.TOB_ID = TaskId) _
                    AndAlso (OutboundOrderId = 0 OrElse o.OBO_ID = OutboundOrderId) AndAlso (AnyPurchase OrElse o.OBO_PURCHASE_ORDER = Purchase) _
                    AndAlso (PackinSlipId = 0 OrElse o.TPS_ID = PackinSlipId) AndAlso (CustomerId = 0 OrElse o.CST_ID = CustomerId) _
                    AndAlso (CityId = 0 OrElse o.CIT_ID = CityId) AndAlso (ProcessId = 0 OrElse o.PCO_PROCESS_ID = ProcessId) _
                    AndAlso (Not FilterDate OrElse (o.TOB_CREATED_ON >= DateBegin AndAlso o.TOB_CREATED_ON <= DateEnd))
                Order By o.TOB_ID, o.TPS_ID
                Select o).ToList()
    End Function
End Class
