''' <summary>
''' Reads daily insurance summary rows for one owner and depot over a date range, through the
''' ContextReports given to the constructor. GetList filters with LINQ and includes EndDate.
''' GetListByQuery sends SQL text with bound parameters and maps the selected columns onto
''' TIN_SUMMARY_INSURANCES by name. Both order their rows by SMI_DATE.
''' </summary>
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

            ' Both bounds are inclusive, so if EndDate is midnight of a day, rows later that same
            ' day are left out.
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

    ''' <summary>
    ''' The same rows read with SQL text; EndDate is exclusive here (InsurancesForm passes the day
    ''' after the last one it shows).
    ''' </summary>
    Public Function GetListByQuery(OwnerId As Long, DepotId As Long, StartDate As DateTime, EndDate As DateTime) As List(Of TIN_SUMMARY_INSURANCES)

        Try

            Dim sql As String = "SELECT SMI_ID, SMI_OWNER_ID, SMI_DEPOT_ID, SMI_DATE, SMI_QTY_REFERENCES, SMI_QTY, SMI_VALUE, SMI_INSURANCE_RATE, SMI_INSURANCE_VALUE " &
                                "FROM TIN_SUMMARY_INSURANCES WHERE SMI_OWNER_ID = :OWNER_ID AND SMI_DEPOT_ID = :DEPOT_ID " &
                                "AND SMI_DATE >= :START_DATE AND SMI_DATE < :END_DATE ORDER BY SMI_DATE"
            ' The parameters are given in the order their placeholders appear, and the selected
            ' column names match the entity properties that SqlQuery fills.
            Return Context.Database.SqlQuery(Of TIN_SUMMARY_INSURANCES)(sql,
                New Oracle.DataAccess.Client.OracleParameter("OWNER_ID", OwnerId),
                New Oracle.DataAccess.Client.OracleParameter("DEPOT_ID", DepotId),
                New Oracle.DataAccess.Client.OracleParameter("START_DATE", StartDate),
                New Oracle.DataAccess.Client.OracleParameter("END_DATE", EndDate)).ToList()

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

End Class
