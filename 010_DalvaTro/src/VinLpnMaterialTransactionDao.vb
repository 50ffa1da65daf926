' Reads material transaction rows from the Oracle view VIN_LPN_MATERIAL_TRANSACT_VO2 for one owner
' and depot, narrows them by whichever optional filters are filled in, and returns them newest
' first as a list of VIN_LPN_MATERIAL_TRANSACT_VO2 objects. The SQL text and its parameter list
' are built together, step by step, and then run on the connection held by the shared
' ContextReports. The method opens that connection itself and closes it in a Finally block, so it
' must not already be open when the method is called.
Imports Oracle.DataAccess.Client
Public Class VinLpnMaterialTransactionDao
    ''' <summary>
    ''' Supplies Database.Connection, which is both opened here and handed to the OracleCommand; the
    ''' DAO never creates a connection of its own.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(ByVal Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Every filter is joined with AND. A string filter that is Nothing or empty is skipped. The
    ''' Boolean flags add an OR group of reason names, and with no flags set there is no reason
    ''' restriction at all.
    ''' </summary>
    Public Function GetListVo1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String,
                              ByVal Sku As String, ByVal Reason As String,
                              ByVal StartDate As String, ByVal EndDate As String, ByVal Document As String,
                              Optional ByVal Inbound As Boolean = False,
                              Optional ByVal InitialBalance As Boolean = False,
                              Optional ByVal InputSettings As Boolean = False,
                              Optional ByVal MoveOrder As Boolean = False,
                              Optional ByVal Outbound As Boolean = False,
                              Optional ByVal OutputSettings As Boolean = False,
                              Optional ByVal PricingInbound As Boolean = False,
                              Optional ByVal PricingOutbound As Boolean = False,
                              Optional ByVal Putway As Boolean = False,
                              Optional ByVal Relocate As Boolean = False,
                              Optional ByVal Replenish As Boolean = False,
                              Optional ByVal TransferInput As Boolean = False,
                              Optional ByVal TransferOutput As Boolean = False,
                              Optional ByVal Transit As Boolean = False,
                              Optional ByVal Unsuscribe As Boolean = False) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2)
        Try
            ''Preparamos la consulta con los parametro que se obtuvieron
            Dim ConsultaSql As String = String.Empty
            Dim Parametros As New List(Of OracleParameter)

            ' OwnerId and DepotId are Long values written straight into the text, so these two
            ' conditions are always present. Every later clause starts with " AND", so it can be
            ' appended to this base.
            ConsultaSql = "SELECT TRL_ID AS TRL_ID, " &
                            "TRL_OWNER_ID AS TRL_OWNER_ID, " &
                            "TRL_DEPOT_ID AS TRL_DEPOT_ID, " &
                            "LPN_CODE AS LPN_CODE, " &
                            "TRL_DATE_TRACKING AS TRL_DATE_TRACKING, " &
                            "MAI_SKU AS MAI_SKU, " &
                            "MAI_DESCRIPTION AS MAI_DESCRIPTION, " &
                            "LPI_LOT AS LPI_LOT, " &
                            "LPI_SERIAL AS LPI_SERIAL," &
                            "TRL_QTY AS TRL_QTY, " &
                            "UOM_DESCRIPTION AS UOM_DESCRIPTION, " &
                            "TRL_REASON AS TRL_REASON, " &
                            "TRL_DOCUMENT AS TRL_DOCUMENT, " &
                            "TRL_TASK AS TRL_TASK, " &
                            "SRC_LPN_CODE AS SRC_LPN_CODE, " &
                            "SRC_LOCATION AS SRC_LOCATION, " &
                            "DST_LPN_CODE AS DST_LPN_CODE, " &
                            "DST_LOCATION AS DST_LOCATION, " &
                            "RSN_NAME AS RSN_NAME, " &
                            "TRL_QUALITY_STATE_ID AS TRL_QUALITY_STATE_ID, " &
                            "TRL_QUALITY_STATE_NAME AS TRL_QUALITY_STATE_NAME, " &
                            "TRL_NOTES AS TRL_NOTES, " &
                            "TRL_CREATED_BY AS TRL_CREATED_BY, " &
                            "TRL_CREATED_ON AS TRL_CREATED_ON " &
                    "FROM VIN_LPN_MATERIAL_TRANSACT_VO2 " &
                    "WHERE TRL_OWNER_ID = " & OwnerId & " AND TRL_DEPOT_ID = " & DepotId & " "

            ' Each optional filter adds its placeholder and its matching OracleParameter in the
            ' same step, which keeps the SQL text and Parametros in step.
            If Not String.IsNullOrEmpty(LpnCode) Then
                ConsultaSql += " AND LPN_CODE = :pLpnCode"
                Parametros.Add(New OracleParameter("pLpnCode", LpnCode.ToString))
            End If

            If Not String.IsNullOrEmpty(Sku) Then
                ConsultaSql += " AND MAI_SKU = :pSku"
                Parametros.Add(New OracleParameter("pSku", Sku))
            End If

            ' Any reason flag set to True opens a group of reason matches.
            If Inbound = True Or InitialBalance = True Or InputSettings = True Or MoveOrder = True Or
               Outbound = True Or OutputSettings = True Or PricingInbound = True Or PricingOutbound = True Or
               Putway = True Or Relocate = True Or Replenish = True Or TransferInput = True Or
               TransferOutput = True Or Transit = True Or Unsuscribe = True Then
                ' Seeding the group with "1 = 0" lets every flag append " OR ..." in the same way.
                ' For example, Inbound and Relocate set gives "AND ( 1 = 0 OR RSN_NAME = 'Inbound'
                ' OR RSN_NAME = 'Relocate') ".
                ConsultaSql += " AND ( 1 = 0 "
                If Inbound = True Then ConsultaSql += " OR RSN_NAME = 'Inbound'"
                If InitialBalance = True Then ConsultaSql += " OR RSN_NAME = 'Initial Balance'"
                ' The literal names must match the stored RSN_NAME text exactly. The InputSettings
                ' flag matches the singular 'Input Setting'.
                If InputSettings = True Then ConsultaSql += " OR RSN_NAME = 'Input Setting'"
                If MoveOrder = True Then ConsultaSql += " OR RSN_NAME = 'Move Order'"
                If Outbound = True Then ConsultaSql += " OR RSN_NAME = 'Outbound'"
                If OutputSettings = True Then ConsultaSql += " OR RSN_NAME = 'Output Setting'"
                If PricingInbound = True Then ConsultaSql += " OR RSN_NAME = 'Pricing Inbound'"
                If PricingOutbound = True Then ConsultaSql += " OR RSN_NAME = 'Pricing Outbound'"
                ' The Putway flag matches the text 'Putaway'.
                If Putway = True Then ConsultaSql += " OR RSN_NAME = 'Putaway'"
                If Relocate = True Then ConsultaSql += " OR RSN_NAME = 'Relocate'"
                If Replenish = True Then ConsultaSql += " OR RSN_NAME = 'Replenish'"
                If TransferInput = True Then ConsultaSql += " OR RSN_NAME = 'Transfer Input'"
                If TransferOutput = True Then ConsultaSql += " OR RSN_NAME = 'Transfer Output'"
                If Transit = True Then ConsultaSql += " OR RSN_NAME = 'Transit'"
                If Unsuscribe = True Then ConsultaSql += " OR RSN_NAME = 'Unsuscribe'"
                ConsultaSql += ") "
            End If

            ' This is ANDed with the flag group, so when both are given a row must satisfy both.
            If Not String.IsNullOrEmpty(Reason) Then
                ConsultaSql += " AND RSN_NAME = :pReason"
                Parametros.Add(New OracleParameter("pReason", Reason))
            End If

            If Not String.IsNullOrEmpty(Document) Then
                ConsultaSql += " AND TRL_DOCUMENT = :pDocument"
                Parametros.Add(New OracleParameter("pDocument", Document))
            End If

            ' The connection is opened before the command is built. The Finally block closes it
            ' whether the method returns or throws.
            Context.Database.Connection.Open()

            Dim EnableBetween As Boolean = False
            ' The date range is applied only when both StartDate and EndDate are non-empty. If
            ' only one is given, no date filter is added.
            If Not String.IsNullOrEmpty(StartDate) And Not String.IsNullOrEmpty(EndDate) Then
                EnableBetween = True
                ''Si muestra en el query con TO_DATE Entonces las fechas están en el formato español DD/MM/YYYY
                ConsultaSql = ConsultaSql & " AND (TRUNC(TRL_DATE_TRACKING) >= TRUNC(TO_DATE(:pStartDate,'DD/MM/YYYY')) AND TRUNC(TRL_DATE_TRACKING) <= TRUNC(TO_DATE(:pEndDate,'DD/MM/YYYY')))"
                Parametros.Add(New OracleParameter("pStartDate", StartDate))
                Parametros.Add(New OracleParameter("pEndDate", EndDate))
            End If
            ' ORDER BY is appended after every WHERE clause so that it stays last in the
            ' statement.
            ConsultaSql &= " ORDER BY TRL_DATE_TRACKING DESC "

            Dim dt As DataTable = New DataTable()
            Using comm As OracleCommand = New OracleCommand(ConsultaSql, Context.Database.Connection)
                ' Placeholders are matched to parameters by their names, not by their position in
                ' Parametros.
                comm.BindByName = True
                comm.Parameters.AddRange(Parametros.ToArray())
                comm.ExecuteNonQuery()
                ' The adapter runs the same command to fill dt. The connection is already open, so
                ' Fill uses it as it is.
                Using da As OracleDataAdapter = New OracleDataAdapter(comm)
                    da.Fill(dt)
                End Using
            End Using

            Dim ListaDetalles As New List(Of VIN_LPN_MATERIAL_TRANSACT_VO2)

            ' Each result row becomes one new object, in the query's newest-first order.
            For Each Rows As DataRow In dt.Rows
                Dim Detalle As New VIN_LPN_MATERIAL_TRANSACT_VO2
                ' Null columns are skipped, so the property keeps its default instead of receiving
                ' DBNull. Rows(...) returns Object, and the conversion to the property's type
                ' happens at run time.
                If Rows.IsNull("DST_LOCATION") = False Then Detalle.DST_LOCATION = Rows("DST_LOCATION")
                If Rows.IsNull("DST_LPN_CODE") = False Then Detalle.DST_LPN_CODE = Rows("DST_LPN_CODE")
                If Rows.IsNull("LPI_LOT") = False Then Detalle.LPI_LOT = Rows("LPI_LOT")
                If Rows.IsNull("LPI_SERIAL") = False Then Detalle.LPI_SERIAL = Rows("LPI_SERIAL")
                If Rows.IsNull("LPN_CODE") = False Then Detalle.LPN_CODE = Rows("LPN_CODE")
                If Rows.IsNull("MAI_DESCRIPTION") = False Then Detalle.MAI_DESCRIPTION = Rows("MAI_DESCRIPTION")
                If Rows.IsNull("MAI_SKU") = False Then Detalle.MAI_SKU = Rows("MAI_SKU")
                If Rows.IsNull("RSN_NAME") = False Then Detalle.RSN_NAME = Rows("RSN_NAME")
                If Rows.IsNull("SRC_LOCATION") = False Then Detalle.SRC_LOCATION = Rows("SRC_LOCATION")
                If Rows.IsNull("SRC_LPN_CODE") = False Then Detalle.SRC_LPN_CODE = Rows("SRC_LPN_CODE")
                If Rows.IsNull("TRL_CREATED_BY") = False Then Detalle.TRL_CREATED_BY = Rows("TRL_CREATED_BY")
                If Rows.IsNull("TRL_CREATED_ON") = False Then Detalle.TRL_CREATED_ON = Rows("TRL_CREATED_ON")
                If Rows.IsNull("TRL_DATE_TRACKING") = False Then Detalle.TRL_DATE_TRACKING = Rows("TRL_DATE_TRACKING")
                If Rows.IsNull("TRL_DEPOT_ID") = False Then Detalle.TRL_DEPOT_ID = Rows("TRL_DEPOT_ID")
                If Rows.IsNull("TRL_DOCUMENT") = False Then Detalle.TRL_DOCUMENT = Rows("TRL_DOCUMENT")
                If Rows.IsNull("TRL_ID") = False Then Detalle.TRL_ID = Rows("TRL_ID")
                If Rows.IsNull("TRL_NOTES") = False Then Detalle.TRL_NOTES = Rows("TRL_NOTES")
                If Rows.IsNull("TRL_OWNER_ID") = False Then Detalle.TRL_OWNER_ID = Rows("TRL_OWNER_ID")
                If Rows.IsNull("TRL_QTY") = False Then Detalle.TRL_QTY = Rows("TRL_QTY")
                If Rows.IsNull("TRL_QUALITY_STATE_ID") = False Then Detalle.TRL_QUALITY_STATE_ID = Rows("TRL_QUALITY_STATE_ID")
                If Rows.IsNull("TRL_QUALITY_STATE_NAME") = False Then Detalle.TRL_QUALITY_STATE_NAME = Rows("TRL_QUALITY_STATE_NAME")
                If Rows.IsNull("TRL_REASON") = False Then Detalle.TRL_REASON = Rows("TRL_REASON")
                If Rows.IsNull("TRL_TASK") = False Then Detalle.TRL_TASK = Rows("TRL_TASK")
                If Rows.IsNull("UOM_DESCRIPTION") = False Then Detalle.UOM_DESCRIPTION = Rows("UOM_DESCRIPTION")
                ListaDetalles.Add(Detalle)
            Next


            ' If no rows match, an empty list is returned, not Nothing.
            Return ListaDetalles
        Catch ex As Exception
            Throw ex
        Finally
            ' This runs after either the Return or an exception, so the shared context's
            ' connection is closed after every call.
            Context.Database.Connection.Close()
        End Try
    End Function
End Class
