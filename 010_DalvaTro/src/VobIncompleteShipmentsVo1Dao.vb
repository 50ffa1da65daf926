''' <summary>
''' Shipped order lines whose delivered quantity is still short of the ordered one.
''' </summary>
Public Class VobIncompleteShipmentsVo1Dao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Zero ids and empty texts are no filter. Rows whose packing-slip date lies between DateBegin
    ''' and DateEnd (both inclusive); Date.MinValue bounds leave that side open.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, Optional OutboundOrderId As Long = 0, Optional Order As String = Nothing, Optional Purchase As String = Nothing, Optional Sku As String = Nothing, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1)
        Dim AnyOrder As Boolean = String.IsNullOrEmpty(Order), AnyPurchase As Boolean = String.IsNullOrEmpty(Purchase)
        Dim AnySku As Boolean = String.IsNullOrEmpty(Sku)
        Dim NoBegin As Boolean = DateBegin = Date.MinValue, NoEnd As Boolean = DateEnd = Date.MinValue
        Return (From o In Context.VOB_INCOMPLETE_SHIPMENTS_VO1
                Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (OutboundOrderId = 0 OrElse o.OBO_ID = OutboundOrderId) _
                    AndAlso (AnyOrder OrElse o.OBO_ORDER = Order) AndAlso (AnyPurchase OrElse o.OBO_PURCHASE_ORDER = Purchase) _
                    AndAlso (AnySku OrElse o.MAI_SKU = Sku) AndAlso (NoBegin OrElse o.TPS_DATE >= DateBegin) AndAlso (NoEnd OrElse o.TPS_DATE <= DateEnd)
                Order By o.TPS_DATE, o.OBO_ORDER, o.MAI_SKU
                Select o).ToList()
    End Function
End Class
