''' <summary>
''' LPN bookings (material reserved on license plates) over VIN_LPN_BOOKINGS_VO3.
''' </summary>
Public Class VinLpnBookingDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's bookings in the depot. Empty or Nothing texts and a Nothing order id are no
    ''' filter; with FilterDate the booking time lies between DateBegin and DateEnd (a missing bound
    ''' is open). Newest first.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, TypeReference As String, Reference As String, DateBegin As Date?, DateEnd As Date?, TxtOderId As Long?, TxtTrackingNum As String, Optional FilterDate As Boolean = False) As List(Of VIN_LPN_BOOKINGS_VO3)
        Dim AnyLpn As Boolean = String.IsNullOrEmpty(LpnCode), AnySku As Boolean = String.IsNullOrEmpty(Sku)
        Dim AnyType As Boolean = String.IsNullOrEmpty(TypeReference), AnyRef As Boolean = String.IsNullOrEmpty(Reference)
        Dim AnyTracking As Boolean = String.IsNullOrEmpty(TxtTrackingNum), AnyOrder As Boolean = Not TxtOderId.HasValue
        Dim OrderId As Long = TxtOderId.GetValueOrDefault()
        Dim NoBegin As Boolean = Not FilterDate OrElse Not DateBegin.HasValue, NoEnd As Boolean = Not FilterDate OrElse Not DateEnd.HasValue
        Dim DBegin As Date = DateBegin.GetValueOrDefault(), DEnd As Date = DateEnd.GetValueOrDefault()
        Return (From o In Context.VIN_LPN_BOOKINGS_VO3
                Where o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso (AnyLpn OrElse o.LPN_CODE = LpnCode) _
                    AndAlso (AnySku OrElse o.MAI_SKU = Sku) AndAlso (AnyType OrElse o.LPB_TYPE_REFERENCE = TypeReference) _
                    AndAlso (AnyRef OrElse o.LPB_REFERENCE = Reference) AndAlso (AnyOrder OrElse o.OBO_ID = OrderId) _
                    AndAlso (AnyTracking OrElse o.OBO_TRACKING_NUMBER = TxtTrackingNum) _
                    AndAlso (NoBegin OrElse o.LPB_CREATED_ON >= DBegin) AndAlso (NoEnd OrElse o.LPB_CREATED_ON <= DEnd)
                Order By o.LPB_CREATED_ON Descending
                Select o).ToList()
    End Function
End Class
