' Builds an inventory snapshot of LPN contents for one owner and depot as of a given day, using a
' raw Oracle SQL query run through an Entity Framework context. The DAO receives that context in
' its constructor and keeps it for every query. GetListVO1 binds the owner, depot and date, runs
' the SQL, and copies each mapped row into a list it returns.
Imports System.Data.Entity
Imports Oracle.DataAccess.Client

Public Class VinLpnInventoryDao

    ''' <summary>
    ''' Supplied only through the constructor; every query runs on this context's database
    ''' connection.
    ''' </summary>
    Dim Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub


    ''' <summary>
    ''' Returns one row per LPN item whose tracked quantity, summed up to ProcessDate, is still
    ''' positive, or an empty list when none qualify.
    ''' </summary>
    Public Function GetListVO1(OwnerId As Long, DepotId As Long, ProcessDate As Date) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1)
        Try
            ' The LPNITEMS block adds up tracking movements per non-deleted item, comparing whole
            ' days only, so the balance includes every movement on ProcessDate. The outer query
            ' joins that balance to its LPN, state, item and units. Location depends on
            ' LPN_LOCATION_TYPE: a rack position with lane L1, column 3, height 2 and depth 1
            ' gives "L1-3-2", and at depth 2 it gives "L1-3-2-2". Secondary quantity is the
            ' balance divided by packaging, so 24 units packed by 12 gives 2. A null price yields
            ' 0 for both price columns. LPI_DAYS counts days from creation to the current date,
            ' not to ProcessDate.
            Dim sql As String = "WITH LPNITEMS AS ( " & vbLf &
                  "SELECT TIN_LPNITEMS.LPI_ID, " & vbLf &
                  "       TIN_LPNITEMS.LPI_UOM_ID, " & vbLf &
                  "     SUM (TIN_TRACKING_LPNS.TRL_QTY) AS LPI_QTY " & vbLf &
                  "FROM TIN_TRACKING_LPNS " & vbLf &
                  "  INNER JOIN TIN_LPNS ON TIN_TRACKING_LPNS.TRL_LPN_ID = TIN_LPNS.LPN_ID " & vbLf &
                  "  INNER JOIN TIN_LPNITEMS ON TIN_TRACKING_LPNS.TRL_LPNITEM_ID = TIN_LPNITEMS.LPI_ID " & vbLf &
                  "WHERE TIN_TRACKING_LPNS.TRL_OWNER_ID = :OWNER_ID AND TIN_TRACKING_LPNS.TRL_DEPOT_ID = :DEPOT_ID " & vbLf &
                  "AND TRUNC (TIN_TRACKING_LPNS.TRL_DATE_TRACKING) <= TRUNC(TO_DATE(:PROCESS_DATE,'DD/MM/YYYY')) AND TIN_LPNITEMS.LPI_DELETED = 'N' " & vbLf &
                  "GROUP BY   TIN_LPNITEMS.LPI_ID, TIN_LPNITEMS.LPI_UOM_ID " & vbLf &
                  ") " & vbLf &
                  "SELECT TIN_LPNITEMS.LPI_ID, " & vbLf &
                  "       TIN_LPNS.LPN_OWNER_ID, " & vbLf &
                  "       TIN_LPNS.LPN_DEPOT_ID, " & vbLf &
                  "       TIN_LPNS.LPN_CODE, " & vbLf &
                  "       TMT_LPNS_STATES.LPS_DESCRIPTION, " & vbLf &
                  "       TMT_ITEMS.MAI_SKU, " & vbLf &
                  "       TMT_ITEMS.MAI_DESCRIPTION, " & vbLf &
                  "       TIN_LPNITEMS.LPI_LOT, " & vbLf &
                  "       TIN_LPNITEMS.LPI_SERIAL, " & vbLf &
                  "       CASE TIN_LPNS.LPN_LOCATION_TYPE " & vbLf &
                  "           WHEN 'M' THEN SRC_PLATFORMS.PTF_DESCRIPTION " & vbLf &
                  "           WHEN 'Z' THEN SRC_TRAFFIC_AREAS.TRA_DESCRIPTION " & vbLf &
                  "           WHEN 'U' THEN " & vbLf &
                  "              CASE " & vbLf &
                  "                 WHEN SRC_RACK_POSITIONS.RCP_DEPTH = 1 THEN SRC_LANES.LAN_CODE || '-' || SRC_RACK_POSITIONS.RCP_COLUMN || '-' || SRC_RACK_POSITIONS.RCP_HEIGHT " & vbLf &
                  "                 ELSE SRC_LANES.LAN_CODE || '-' || SRC_RACK_POSITIONS.RCP_COLUMN || '-' || SRC_RACK_POSITIONS.RCP_HEIGHT || '-' || SRC_RACK_POSITIONS.RCP_DEPTH " & vbLf &
                  "              END " & vbLf &
                  "           ELSE " & vbLf &
                  "              NULL " & vbLf &
                  "        END AS LPN_LOCATION, " & vbLf &
                  "        TMT_ITEMS.MAI_PACKAGING, " & vbLf &
                  "        LPNITEMS.LPI_QTY AS LPI_QTY_PR, " & vbLf &
                  "        TIN_UOMS_PR.UOM_DESCRIPTION AS UOM_PR, " & vbLf &
                  "        LPNITEMS.LPI_QTY / TMT_ITEMS.MAI_PACKAGING AS LPI_QTY_SC, " & vbLf &
                  "        TIN_UOMS_SC.UOM_DESCRIPTION AS UOM_SC, " & vbLf &
                  "        TIN_LPNITEMS.LPI_CREATED_ON, " & vbLf &
                  "        DECODE (TMT_ITEMS.MAI_PRICE, NULL, 0, TMT_ITEMS.MAI_PRICE) AS MAI_UNIT_PRICE, " & vbLf &
                  "        DECODE (TMT_ITEMS.MAI_PRICE, NULL, 0, LPNITEMS.LPI_QTY * TMT_ITEMS.MAI_PRICE) AS MAI_TOTAL_PRICE, " & vbLf &
                  "        TRUNC (CURRENT_DATE) - TRUNC (TIN_LPNITEMS.LPI_CREATED_ON) AS LPI_DAYS " & vbLf &
                  "FROM LPNITEMS " & vbLf &
                  "  INNER JOIN TIN_LPNITEMS ON LPNITEMS.LPI_ID = TIN_LPNITEMS.LPI_ID " & vbLf &
                  "  INNER JOIN TIN_LPNS ON TIN_LPNITEMS.LPI_LPN_ID = TIN_LPNS.LPN_ID " & vbLf &
                  "  INNER JOIN TMT_LPNS_STATES ON TIN_LPNS.LPN_STATE = TMT_LPNS_STATES.LPS_CODE " & vbLf &
                  "  INNER JOIN TMT_ITEMS ON TIN_LPNITEMS.LPI_ITEM_ID = TMT_ITEMS.MAI_ID " & vbLf &
                  "  INNER JOIN TIN_UOMS TIN_UOMS_PR ON LPNITEMS.LPI_UOM_ID = TIN_UOMS_PR.UOM_ID " & vbLf &
                  "  LEFT JOIN TIN_UOMS TIN_UOMS_SC ON TMT_ITEMS.MAI_UOM_SC_ID = TIN_UOMS_SC.UOM_ID " & vbLf &
                  "  LEFT JOIN TLY_PLATFORMS SRC_PLATFORMS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'M' AND TIN_LPNS.LPN_LOCATION_ID = SRC_PLATFORMS.PTF_ID) " & vbLf &
                  "  LEFT JOIN TLY_TRAFFIC_AREAS SRC_TRAFFIC_AREAS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'Z' AND TIN_LPNS.LPN_LOCATION_ID = SRC_TRAFFIC_AREAS.TRA_ID) " & vbLf &
                  "  LEFT JOIN TLY_RACK_POSITIONS SRC_RACK_POSITIONS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'U' AND TIN_LPNS.LPN_LOCATION_ID = SRC_RACK_POSITIONS.RCP_ID) " & vbLf &
                  "  LEFT JOIN TLY_LANES SRC_LANES ON SRC_RACK_POSITIONS.RCP_LANE_ID = SRC_LANES.LAN_ID " & vbLf &
                  "WHERE   LPNITEMS.LPI_QTY > 0 "

            ' The date is sent as dd/MM/yyyy text to match the TO_DATE format mask in the SQL,
            ' which also drops any time of day. The parameters follow the order in which their
            ' placeholders first appear in the SQL. Calling GetEnumerator is what actually runs
            ' the query.
            Dim Query = Context.Database.SqlQuery(Of VIN_LPN_INVENTORY_CONTENT_VO1)(sql,
                New OracleParameter("OWNER_ID", OwnerId),
                New OracleParameter("DEPOT_ID", DepotId),
                New OracleParameter("PROCESS_DATE", ProcessDate.ToString("dd/MM/yyyy"))).GetEnumerator

            ' Copying into a list reads every row now, while the context is still available, so
            ' callers do not depend on a lazy query.
            Dim List As New List(Of VIN_LPN_INVENTORY_CONTENT_VO1)
            While Query.MoveNext
                List.Add(Query.Current)
            End While
            Return List

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
