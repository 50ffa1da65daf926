''' <summary>
''' Reads delivery order rows from the reporting context for one owner and depot, narrows them by
''' any optional criteria the caller supplies, and returns them newest first, using the context
''' given at construction.
''' </summary>
Public Class VobDeliveryOrdersVo1Dao
    Private Context As ContextReports
    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub
    ''' <summary>
    ''' An optional id left at zero, or a string left at Nothing, turns its filter off. For example,
    ''' CarrierId 0 keeps every carrier. StartDate and EndDate count only when FilterDate is True,
    ''' and both bounds are then inclusive.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, Optional OrderId As Long = Nothing,
                             Optional Order As String = Nothing, Optional PurchaseOrder As String = Nothing,
                             Optional PackingSlipId As Long = Nothing, Optional CarrierId As Long = Nothing,
                             Optional FilterDate As Boolean = False,
                             Optional StartDate As Date = Nothing, Optional EndDate As Date = Nothing) As List(Of VOB_DELIVERY_ORDERS_VO1)
        Try

            ' Owner and depot always filter, and rows are sorted by TPS_DATE descending before
            ' being materialised.
            Dim List = (From o As VOB_DELIVERY_ORDERS_VO1 In Context.VOB_DELIVERY_ORDERS_VO1
                            Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (o.OBO_ID = OrderId Or OrderId = 0) AndAlso (o.OBO_ORDER = Order Or Order = Nothing) _
                            AndAlso (o.OBO_PURCHASE_ORDER = PurchaseOrder Or PurchaseOrder = Nothing) AndAlso (o.TPS_ID = PackingSlipId Or PackingSlipId = 0) _
                            AndAlso (o.CRR_ID = CarrierId Or CarrierId = 0) AndAlso (Not FilterDate OrElse ((o.TPS_DATE >= StartDate) AndAlso (o.TPS_DATE <= EndDate)))
                            Order By o.TPS_DATE Descending
                             Select o).ToList()
            Return List

        Catch ex As Exception
            Throw ex
        End Try

    End Function


End Class
