''' <summary>
''' Reads rows of the VIN_LPNS_VO6 view through the ContextInventory passed to the constructor.
''' Every query keeps only rows with LPN_DELETED = "N". The grid-style search goes through the
''' private Filter, so GetListEstimatedRowCount and GetList apply the same conditions and the count
''' matches the unpaged list.
''' </summary>
Public Class VinLpnsVo6Dao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetByKey(Key As Long) As VIN_LPNS_VO6
        ' Returns Nothing when the key is absent or its row is marked deleted.
        Return Context.VIN_LPNS_VO6.Where(Function(o) o.LPN_ID = Key AndAlso o.LPN_DELETED = "N").FirstOrDefault
    End Function

    Public Function GetByCode(OwnerId As Long, DepotId As Long, Code As String) As VIN_LPNS_VO6
        ' Matches the code exactly within one owner and depot. Returns Nothing when no row
        ' matches.
        Return Context.VIN_LPNS_VO6.Where(Function(o) o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso
                                              o.LPN_CODE = Code AndAlso o.LPN_DELETED = "N").FirstOrDefault
    End Function

    Public Function GetListByLocation(OwnerId As Long, DepotId As Long, LocationType As String, LocationId As Long) As List(Of VIN_LPNS_VO6)
        ' LPN_LOCATION_ID is nullable, so rows with no location id never equal LocationId and are
        ' never listed.
        Return Context.VIN_LPNS_VO6.Where(Function(o) o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso
                                              o.LPN_LOCATION_TYPE = LocationType AndAlso o.LPN_LOCATION_ID = LocationId AndAlso
                                              o.LPN_DELETED = "N").OrderBy(Function(o) o.LPN_CODE).ToList
    End Function

    Private Function Filter(OwnerId As Long, DepotId As Long, LpnCode As String, LpnType As String, LpnState As String,
                            LpnLocation As String, LpnInterface As String, LpnHasChilds As Boolean) As IQueryable(Of VIN_LPNS_VO6)
        ' Each optional argument left as Nothing switches its test off. LpnCode and LpnLocation
        ' are substring matches; type, state and interface must match exactly. LpnHasChilds False
        ' keeps every row, and True keeps only rows with LPN_CHILDS > 0.
        Return Context.VIN_LPNS_VO6.Where(Function(o) o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DEPOT_ID = DepotId AndAlso o.LPN_DELETED = "N" AndAlso
                                              (LpnCode Is Nothing Or o.LPN_CODE.Contains(LpnCode)) AndAlso
                                              (LpnType Is Nothing Or o.LPN_TYPE = LpnType) AndAlso
                                              (LpnState Is Nothing Or o.LPN_STATE = LpnState) AndAlso
                                              (LpnLocation Is Nothing Or o.LPN_LOCATION.Contains(LpnLocation)) AndAlso
                                              (LpnInterface Is Nothing Or o.LPN_INTERFACE = LpnInterface) AndAlso
                                              (Not LpnHasChilds Or o.LPN_CHILDS > 0))
    End Function

    Public Function GetListEstimatedRowCount(OwnerId As Long, DepotId As Long, LpnCode As String, LpnType As String, LpnState As String,
                                             LpnLocation As String, LpnInterface As String, LpnHasChilds As Boolean) As Long
        ' Uses the same Filter as GetList, before any paging, so a pager can size itself from this
        ' count.
        Return Filter(OwnerId, DepotId, LpnCode, LpnType, LpnState, LpnLocation, LpnInterface, LpnHasChilds).LongCount
    End Function

    Public Function GetList(OwnerId As Long, DepotId As Long, LpnCode As String, LpnType As String, LpnState As String,
                            LpnLocation As String, LpnInterface As String, LpnHasChilds As Boolean,
                            Skip As Long, Take As Long, SortExpression As String) As List(Of VIN_LPNS_VO6)
        ' Orders by LPN_CODE first, so the result has a defined order even with no SortExpression.
        Dim Query = Filter(OwnerId, DepotId, LpnCode, LpnType, LpnState, LpnLocation, LpnInterface, LpnHasChilds).OrderBy(Function(o) o.LPN_CODE)
        Dim Sorted As IQueryable(Of VIN_LPNS_VO6) = Query
        ' A non-empty SortExpression is applied through Util.OrderBy on top of the LPN_CODE order.
        If Not String.IsNullOrEmpty(SortExpression) Then Sorted = Util.OrderBy(Sorted, SortExpression)
        ' Skip = 0 and Take = 0 together mean the whole list, unpaged.
        If Take = 0 AndAlso Skip = 0 Then Return Sorted.ToList
        ' For example, Skip 20 and Take 10 return rows 21 to 30. Skip 10 with Take 0 returns an
        ' empty list. Values above Integer.MaxValue make CInt throw OverflowException.
        Return Sorted.Skip(CInt(Skip)).Take(CInt(Take)).ToList
    End Function
End Class
