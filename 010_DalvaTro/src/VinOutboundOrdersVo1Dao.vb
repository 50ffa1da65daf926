''' <summary>
''' Outbound order lines with their bookings (VIN_OUTBOUND_ORDERS_BK_VO1) and the lines of the
''' picking processes by carrier (RPT_OUTBOUNDLINES_PROCESS_VO1).
''' </summary>
Public Class VinOutboundOrdersVo1Dao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Zero ids and empty texts are no filter; the description matches anywhere; with FilterDate
    ''' the order's creation lies between DateBegin and DateEnd.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, Optional OrderId As Long = 0, Optional UomId As Long = 0, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VIN_OUTBOUND_ORDERS_BK_VO1)
        Dim AnySku As Boolean = String.IsNullOrEmpty(Sku), AnyDesc As Boolean = String.IsNullOrEmpty(Description)
        Dim DescUp As String = If(Description, "").ToUpper()
        Return (From o In Context.VIN_OUTBOUND_ORDERS_BK_VO1
                Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (OrderId = 0 OrElse o.OBO_ID = OrderId) _
                    AndAlso (UomId = 0 OrElse o.OOL_UOM_ID = UomId) AndAlso (AnySku OrElse o.MAI_SKU = Sku) _
                    AndAlso (AnyDesc OrElse o.MAI_DESCRIPTION.ToUpper().IndexOf(DescUp) >= 0) _
                    AndAlso (Not FilterDate OrElse (o.OBO_CREATED_ON >= DateBegin AndAlso o.OBO_CREATED_ON <= DateEnd))
                Order By o.OBO_ID, o.MAI_SKU
                Select o).ToList()
    End Function

    ''' <summary>
    ''' Zero ProcessId and empty texts are no filter; the process description matches anywhere;
    ''' with FilterDate the process creation lies between DateBegin and DateEnd.
    ''' </summary>
    Public Function RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId As Long, DepotId As Long, Sku As String, ProcessId As Long, ProcessDescription As String, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
        Dim AnySku As Boolean = String.IsNullOrEmpty(Sku), AnyDesc As Boolean = String.IsNullOrEmpty(ProcessDescription)
        Dim DescUp As String = If(ProcessDescription, "").ToUpper()
        Return (From o In Context.RPT_OUTBOUNDLINES_PROCESS_VO1
                Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (ProcessId = 0 OrElse o.PRO_ID = ProcessId) _
                    AndAlso (AnySku OrElse o.MAI_SKU = Sku) AndAlso (AnyDesc OrElse o.PRO_DESCRIPTION.ToUpper().IndexOf(DescUp) >= 0) _
                    AndAlso (Not FilterDate OrElse (o.PRO_CREATED_ON >= DateBegin AndAlso o.PRO_CREATED_ON <= DateEnd))
                Order By o.PRO_ID, o.CRR_NAME, o.OBO_ORDER, o.MAI_SKU
                Select o).ToList()
    End Function
End Class
