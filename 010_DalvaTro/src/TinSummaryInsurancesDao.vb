Public Class TinSummaryInsurancesDao

    Private Context As ContextReports

#Region "Constructor"

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

#End Region

#Region "READ"

    Public Function GetList(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of TIN_SUMMARY_INSURANCES)

        Try

            ' Both date bounds are inclusive, and SMI_DATE is compared with its time part. A
            ' StartDate later than EndDate yields an empty list. Rows come back in ascending date
            ' order.
            Return (From l In Context.TIN_SUMMARY_INSURANCES
                    Where l.SMI_OWNER_ID = OwnerId AndAlso
                    l.SMI_DEPOT_ID = DepotId AndAlso
                    l.SMI_DATE >= StartDate AndAlso
                    l.SMI_DATE <= EndDate
                    Order By l.SMI_DATE
                    Select l).ToList

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function GetListByQuery(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of TIN_SUMMARY_INSURANCES)

        Try

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

End Class
