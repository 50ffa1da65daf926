' Wraps database procedures and views for outbound orders, mostly through the class's Context.
' Each procedure wrapper passes ObjectParameter outputs and treats any message other than
' "EXIT_SUCCESS" as an error, raised as an exception that carries the procedure's own text. The
' lookups filter a view by owner or process id. The invoice reader works differently: it reads
' host, port, service and credentials for the owner and depot from TMT_INTERFACE_DS. It then opens
' its own ODP.NET connection, calls Pk_invoice_file.sp_invoice, and maps the returned ref cursor
' into _SpInvoiceDao items.
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types
Partial Public Class TobOutboundOrdersDao


    ''' <summary>
    ''' Calls PK_OUTBOUND_SP_RELEASE_ORDER with the order id and user. Because any other message
    ''' throws, a normal return always yields "EXIT_SUCCESS" as an untyped Object.
    ''' </summary>
    Function SpCancelOrders(ByVal OwnerId As Long, DepotId As Long, OrderId As String, User As String)
        Try
            ' The "NULL" string is only the initial value; the procedure overwrites it as its
            ' output message.
            Dim p_MSG As New ObjectParameter("p_MSG", "NULL")


            Context.PK_OUTBOUND_SP_RELEASE_ORDER(OwnerId, DepotId, OrderId, User, p_MSG)


            If p_MSG.Value <> "EXIT_SUCCESS" Or IsDBNull(p_MSG.Value) = True Then
                Throw New Exception(p_MSG.Value)
            End If

            Return p_MSG.Value

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same check-and-throw pattern as above, but it runs the release-booking procedure.
    ''' </summary>
    Function SpReleaseOrderBookinngLbl(ByVal OwnerId As Long, DepotId As Long, OrderId As String, User As String)
        Try
            Dim p_MSG As New ObjectParameter("p_MSG", "NULL")


            Context.PK_OUTBOUND_SP_RELEASE_ORDER_BOOKING(OwnerId, DepotId, OrderId, User, p_MSG)


            If p_MSG.Value <> "EXIT_SUCCESS" Or IsDBNull(p_MSG.Value) = True Then
                Throw New Exception(p_MSG.Value)
            End If

            Return p_MSG.Value

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns a two-element string array of processed and skipped counts. For example, 5 processed
    ''' and 2 skipped yields {"5", "2"}.
    ''' </summary>
    Function SpEnabledOrders(ByVal OwnerId As Long, DepotId As Long, OrderId As String, User As String)
        Try
            Dim p_PROCESSED As New ObjectParameter("p_PROCESSED", "NULL")
            Dim p_SKIPPED As New ObjectParameter("p_SKIPPED", "NULL")
            Dim p_MSG As New ObjectParameter("p_MSG", "NULL")
            Context.PK_OUTBOUND_SP_ENABLED_ORDERS(OwnerId, DepotId, OrderId, User, p_PROCESSED, p_SKIPPED, p_MSG)


            ' Only an exact "EXIT_SUCCESS" lets the counts through; the exception text is the
            ' procedure's message.
            If p_MSG.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_MSG.Value)
            End If
            ' ToString is applied to whatever the procedure left in each output, so the caller
            ' receives text rather than numbers.
            Return New String() {p_PROCESSED.Value.ToString, p_SKIPPED.Value.ToString}

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Sets no return value, so callers learn whether the order passed validation only from whether
    ''' an exception is raised.
    ''' </summary>
    Function Validate(ByVal OutboundOrderId As Long, ByVal UserName As String)
        Try
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Context.PK_OUTBOUND_SP_OUTBOUNDORDER_VLD(OutboundOrderId, UserName, p_Msg)

            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Function


#Region "Getters for the log files"

    Public Function GetLogImportOrders(ByVal Uid As Decimal, ByVal UName As String) As List(Of VMT_LOADER_LOG_VO1)
        Try

            Return (From o In Context.VMT_LOADER_LOG_VO1
                    Where o.ILDRG_PROCESS_ID = Uid
                    Select o).OrderByDescending(Function(x) x.ILDRG_LINE).ToList


        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "Executions for the log files"

    ''' <summary>
    ''' Runs the import wizard procedure for process Uid. On success it copies the read and inserted
    ''' row counts into the caller's ByRef variables.
    ''' </summary>
    Public Sub ExecuteImportOrders(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            ' These start as empty strings and are filled by the procedure.
            Dim p_msg As New ObjectParameter("p_msg", "")
            Dim p_inserted_rows As New ObjectParameter("p_inserted_rows", "")
            Dim p_rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_OUTB_MAIN_SP_OUTBOUNDORDERS_IMPORT_WZRD(Uid, UName, p_msg, p_inserted_rows, p_rows_read)
            If p_msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_msg.Value)
            Else
                ' A count left as Nothing or DBNull is skipped, so the caller's variable keeps the
                ' value it had before the call.
                If p_rows_read.Value IsNot Nothing Then
                    If Not p_rows_read.Value.Equals(DBNull.Value) Then
                        ReadRows = p_rows_read.Value
                    End If
                End If

                If p_inserted_rows.Value IsNot Nothing Then
                    If Not p_inserted_rows.Value.Equals(DBNull.Value) Then
                        InsertedRows = p_inserted_rows.Value
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Returns one item per invoice file produced for the order ids in p_obo_ids. The rows come
    ''' from a separate database whose connection details belong to the owner and depot.
    ''' </summary>
    Function GetOrders_SP_Invoice(ByVal OwnerId As Long, DepotId As Long, ByVal p_obo_ids As String) As List(Of _SpInvoiceDao)
        Dim objCn As New OracleConnection()
        Dim objCmd As OracleCommand
        Dim objDT As DataTable
        Dim objDR As OracleDataReader
        Dim _Host As String
        Dim _ServiceName As String
        Dim _UserName As String
        Dim _PassWord As String

        Dim _Dao As TMT_INTERFACE_DS

        Try
            objDT = New DataTable
            objDR = Nothing

            ' Takes the first non-deleted interface data source for this owner and depot. If none
            ' matches, the field reads below raise an error, which the Catch rethrows.
            _Dao = (From ds In Context.TMT_INTERFACE_DS
                            Where ds.IDS_DELETED = "N" And
                            ds.IDS_OWNER_ID = OwnerId And
                            ds.IDS_DEPOT_ID = DepotId
                            Select ds).FirstOrDefault

            Dim _Port1 As String = _Dao.IDS_PORT
            _Host = _Dao.IDS_HOSTNAME
            _ServiceName = _Dao.IDS_SERVICE_NAME
            _UserName = _Dao.IDS_USERNAME
            ' The stored password is decrypted before being placed in the connection string.
            _PassWord = TorreVo.Crypto.Decrypt(_Dao.IDS_PASSWORD, "<crypto-key>")


            ' Builds a full connect descriptor with TCP, the host and port, a dedicated server and
            ' the service name, so no tnsnames entry is needed.
            objCn = New OracleConnection("Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=" & _Host & ")(PORT=" & _Port1 & ")))" _
                     & "(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=" & _ServiceName & ")));" _
                     & "User Id=" & _UserName & ";Password=" & _PassWord & ";")

            Dim _spName As String = "Pk_invoice_file.sp_invoice"

            Dim _Msg As String = ""
            Dim _blob_get As OracleBlob = Nothing
            Dim _Msg_blob As String = ""
            Dim _obo_UID As String = ""


            'open connection
            objCn.Open()

            'create command object
            objCmd = New OracleCommand
            objCmd.Connection = objCn
            objCmd.CommandText = "Pk_invoice_file.sp_invoice"
            objCmd.CommandType = CommandType.StoredProcedure

            'input parameters
            Util.SetParameter(objCmd, "p_obo_ids", ParameterDirection.Input, OracleDbType.Varchar2, p_obo_ids)
            'Output parameter
            Dim p_msg As New OracleParameter("p_msg", OracleDbType.NVarchar2, ParameterDirection.Output)
            ' A variable-length output parameter needs a Size; 1024 characters is the longest
            ' message that can be returned.
            p_msg.Size = 1024
            objCmd.Parameters.Add(p_msg)


            'ref cursor
            Util.SetParameter(objCmd, "p_refcursor", ParameterDirection.Output, OracleDbType.RefCursor, Nothing)

            'execute
            Dim _inv_sp_result As OracleRefCursor = Nothing
            ' Executing fills the output parameters, including the ref cursor that is read next.
            objCmd.ExecuteNonQuery()

            ' The ref cursor is opened as a data reader, and DataTable.Load reads every row before
            ' the connection is closed.
            _inv_sp_result = CType(objCmd.Parameters("p_refcursor").Value, OracleRefCursor)
            objDR = _inv_sp_result.GetDataReader()

            objDT.Load(objDR)
            Dim _toReturn As New List(Of _SpInvoiceDao)

            ' Each row maps obo_id, filename and the invoice bytes. The bytes are cast directly,
            ' so a DBNull file value raises an error for the whole call.
            For Each r As DataRow In objDT.Rows

                Dim _invDao As New _SpInvoiceDao
                _invDao.obo_id = Convert.ToInt64(r("obo_id"))
                _invDao.filename = Convert.ToString(r("filename"))
                _invDao.obo_invoice_file = DirectCast(r("obo_invoice_file"), Byte())

                _toReturn.Add(_invDao)

            Next



            ' The message is read only after the rows are materialised. The connection is closed
            ' before the check, so a failure message still closes it and discards the rows.
            _Msg = objCmd.Parameters("p_msg").Value.ToString

            objCn.Close()

            If _Msg <> "EXIT_SUCCESS" Then Throw New Exception(_Msg)

            Return _toReturn

        Catch ex As Exception
            ' Closes the connection on any failure, including errors raised before Open, then
            ' rethrows the original exception.
            If objCn.State = ConnectionState.Open Then
                objCn.Close()
            End If
            Throw
        End Try

    End Function

#Region "TMT_QUALITY_STATES"


    ''' <summary>
    ''' Lists the quality states defined for one owner, in the view's order.
    ''' </summary>
    Public Function TmtInventoryGetQualityStates(ByVal OwnerId As Long) As List(Of VMT_QUALITY_STATES_VO1)
        Try
            Return (From o In Context.VMT_QUALITY_STATES_VO1
                    Where o.QST_OWNER_ID = OwnerId
                    Select o).ToList
        Catch
            Throw
        End Try
    End Function

#End Region

    Function sp_label_ouboundorder(ByVal OwnerId As Long, DepotId As Long, ByVal p_obo_id As Long, ByVal p_ool_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String
        Try
            Dim p_LABELS As New ObjectParameter("p_LABELS", "NULL")

            If p_ool_id = 0 And p_qty = 0 Then
                Context.PK_TSPL_SP_LABEL_OUTBOUNDORDER(p_obo_id, Nothing, Nothing, p_LABELS)
            Else
                Context.PK_TSPL_SP_LABEL_OUTBOUNDORDER_LINE(p_ool_id, p_qty, p_LABELS)
            End If

            ' Assigning to the function name sets the returned label text.
            sp_label_ouboundorder = p_LABELS.Value.ToString

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Process Orders Splitting"
    ''' <summary>
    ''' Groups process orders by process order type, an optional order type and a process stage. It
    ''' uses the same EXIT_SUCCESS check as the release wrappers.
    ''' </summary>
    Function sp_group_process_orders(ByVal OwnerId As Long, DepotId As Long, p_process_order_type_id As Long,
                                     p_ordertype_id As Long?, p_process_stage_type As String, p_process_stage_id As Long,
                                     User As String)
        Try
            Dim p_MSG As New ObjectParameter("p_MSG", "NULL")

            Context.PK_PICKING_SP_GROUP_PROCESS_ORDERS(OwnerId, DepotId, p_process_order_type_id,
                                                       p_ordertype_id, p_process_stage_type, p_process_stage_id,
                                                       User, p_MSG)

            If p_MSG.Value <> "EXIT_SUCCESS" Or IsDBNull(p_MSG.Value) = True Then
                Throw New Exception(p_MSG.Value)
            End If

            Return p_MSG.Value

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region


End Class
