Imports System.Data.Entity

Partial Public Class TobProcessOrdersDao

    ''' <summary>
    ''' Counts root process orders of one owner that have at least one order line whose outbound
    ''' order passes the optional filters. A filter is off when its argument is left at Nothing, and
    ''' for ProcessId and OboId that means the value 0.
    ''' </summary>
    Public Function CountGetByFilter(
            OwnerId As Long,
            Skip As Long,
            Take As Long,
            SortExpression As String,
            Optional ProcessId As Long = 0,
            Optional Description As String = Nothing,
            Optional OboId As Long = Nothing,
            Optional State As String = Nothing,
            Optional OboOrder As String = Nothing,
            Optional PurchaseOrder As String = Nothing) As Long
        Try
            ' The two joins give one row per order line, so a process is only counted if it has a
            ' line, and it appears once for each matching line. Description matches when it occurs
            ' anywhere in PRO_DESCRIPTION, ignoring case. PRO_ROOT_ID Is Nothing limits the count
            ' to root processes.
            Dim _result = (From o In Context.VOB_PROCESS_ORDERS_VO1
                           Join l In Context.TOB_PROCESS_ORDERLINES On o.PRO_ID Equals l.POL_PROCESS_ID
                           Join obo In Context.TOB_OUTBOUND_ORDERS On l.POL_OUTBOUNDORDER_ID Equals obo.OBO_ID
                           Where _
                        o.PRO_OWNER_ID = OwnerId AndAlso
                        (o.PRO_ID = ProcessId Or ProcessId = Nothing) AndAlso
                        (obo.OBO_ORDER = OboOrder Or OboOrder Is Nothing) AndAlso
                        (obo.OBO_ID = OboId Or OboId = Nothing) AndAlso
                        (o.PRO_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description Is Nothing) AndAlso
                        (o.PRO_STATE = State Or State Is Nothing) AndAlso
                        o.PRO_ROOT_ID Is Nothing AndAlso
                        (obo.OBO_PURCHASE_ORDER = PurchaseOrder Or PurchaseOrder Is Nothing)
                           Group By
                              ' Grouping on every process column collapses the per-line rows back
                              ' to one row per process. For example, a process with three matching
                              ' lines makes three joined rows but one group, so it adds 1 to the
                              ' count.
                              o.PRO_ID,
                              o.PRO_OWNER_ID,
                              o.PRO_DEPOT_ID,
                              o.PRO_DESCRIPTION,
                              o.PRO_STATE,
                              o.POS_DESCRIPTION,
                              o.PRO_ENABLED,
                              o.PRO_TYPE_ID,
                              o.POT_NAME,
                              o.POT_SPLIT,
                              o.PRO_TYPE,
                              o.PRO_ROOT_ID,
                              o.PRO_PROGRESS,
                              o.PRO_BOOKING_BPS,
                              o.PRO_STAGE_TYPE,
                              o.PRO_STAGE_ID,
                              o.PRO_STAGE,
                              o.PRO_LINES,
                              o.PRO_CREATED_BY,
                              o.PRO_CREATED_ON Into g = Group
                           Select
                              PRO_ID,
                              PRO_OWNER_ID,
                              PRO_DEPOT_ID,
                              PRO_DESCRIPTION,
                              PRO_STATE,
                              POS_DESCRIPTION,
                              PRO_ENABLED,
                              PRO_TYPE_ID,
                              POT_NAME,
                              POT_SPLIT,
                              PRO_TYPE,
                              PRO_ROOT_ID,
                              PRO_PROGRESS,
                              PRO_BOOKING_BPS,
                              PRO_STAGE_TYPE,
                              PRO_STAGE_ID,
                              PRO_STAGE,
                              PRO_LINES,
                              PRO_CREATED_BY,
                              PRO_CREATED_ON
                            )

            ' Count runs the query, and the Integer result widens to the Long return type.
            Return _result.Count

        Catch ex As Exception

            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace for the caller.
            Throw
        End Try
    End Function

End Class
