''' <summary>
''' Inventory volume (cubic metres) per day and SKU, over VIN_INTENTORY_HISTORY_VOLUME_V2.
''' </summary>
Public Class VinIntentoryHistoryVolumeV2Dao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Both bounds inclusive (LIH_DATE with its time part), by date then SKU.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V2)
        Return (From l In Context.VIN_INTENTORY_HISTORY_VOLUME_V2
                Where l.LIH_OWNER_ID = OwnerId AndAlso l.LIH_DEPOT_ID = DepotId AndAlso l.LIH_DATE >= StartDate AndAlso l.LIH_DATE <= EndDate
                Order By l.LIH_DATE, l.SKU
                Select l).ToList()
    End Function
End Class
