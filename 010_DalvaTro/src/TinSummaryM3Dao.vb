''' <summary>
''' Reads daily volume history rows from VIN_INTENTORY_HISTORY_VOLUME_V1 for one owner and depot
''' between two dates, both inclusive, ordered by LIH_DATE, through the ContextReports given to the
''' constructor.
''' </summary>
Public Class TinSummaryM3Dao
    Private Context As ContextReports

#Region "Constructor"

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

#End Region

#Region "READ"

    Public Function GetList(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of VIN_INTENTORY_HISTORY_VOLUME_V1)

        Try

            ' The time part of EndDate matters: rows dated after that instant on the same day are
            ' excluded, so midnight drops the whole final day except its first instant.
            Return (From l In Context.VIN_INTENTORY_HISTORY_VOLUME_V1
                    Where l.LIH_OWNER_ID = OwnerId AndAlso
                    l.LIH_DEPOT_ID = DepotId AndAlso
                    l.LIH_DATE >= StartDate AndAlso
                    l.LIH_DATE <= EndDate
                    Order By l.LIH_DATE
                    Select l).ToList

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function GetListByQuery(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of TIN_SUMMARY_M3)

        Try

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

End Class
