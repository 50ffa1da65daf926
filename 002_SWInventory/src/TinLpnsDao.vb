''' <summary>
''' Reads and changes LPN records through one ContextInventory that every method shares. Queries use
''' LINQ over entity sets. Generation, location updates, interface open and close, and unsubscribing
''' call database procedures through the context. Each procedure returns a status text in an
''' ObjectParameter. Only the text EXIT_SUCCESS counts as success; any other text becomes the
''' message of a thrown exception. The methods that save call SaveChanges only after success. Label
''' text comes from a raw Oracle command on the context's own connection, which that method opens
''' and closes itself. Every method passes errors on to its caller.
''' </summary>
Public Class TinLpnsDao
    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns the undeleted LPNs of one owner and depot, sorted by code. Code matches as a
    ''' substring, while Type and State must match exactly. Passing Nothing for any of them makes
    ''' that condition true for every row, so GetList(1, 2) returns all undeleted LPNs of owner 1 in
    ''' depot 2.
    ''' </summary>
    Public Function GetList(ByVal OwnerId As Long,
                            ByVal DepotId As Long,
                            Optional ByVal Code As String = Nothing,
                            Optional ByVal Type As String = Nothing,
                            Optional ByVal State As String = Nothing) As List(Of TIN_LPNS)
        Try
            Dim q = (From l As TIN_LPNS In Context.TIN_LPNS
                        Where l.LPN_DELETED = "N" AndAlso l.LPN_OWNER_ID = OwnerId AndAlso l.LPN_DEPOT_ID = DepotId _
                        AndAlso (l.LPN_CODE.Contains(Code) Or Code Is Nothing) _
                        AndAlso (l.LPN_TYPE = Type Or Type Is Nothing) _
                        AndAlso (l.LPN_STATE = State Or State Is Nothing)
                        Order By l.LPN_CODE
                        Select l)
            ' The query is built lazily and runs against the database only here.
            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Reads the VIN_LPNS_VO3 view instead of the LPN table, and returns Nothing when no undeleted
    ''' row has that id.
    ''' </summary>
    Public Function GetByKey(ByVal Key As Long) As VIN_LPNS_VO3
        Try
            Dim q = (From o As VIN_LPNS_VO3 In Context.VIN_LPNS_VO3
                        Where o.LPN_DELETED = "N" And o.LPN_ID = Key
                        Select o)
            Return q.FirstOrDefault()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Generate(ByVal OwnerId As Long,
                             ByVal DepotId As Long,
                             ByVal Type As String,
                             ByVal Qty As Long,
                             ByVal UName As String) As String
        Try
            ' The procedure's results come back through these parameters. p_keys is returned on
            ' success and p_msg is tested as the status.
            Dim p_keys As New ObjectParameter("p_keys", "")
            Dim p_msg As New ObjectParameter("p_msg", "")
            Dim rc = Context.PK_INVT_MAIN_SP_TIN_LPNS_GENERATE(OwnerId, DepotId, Type, Qty, UName, p_keys, p_msg)
            ' Any status but EXIT_SUCCESS is raised with that text. This includes the starting
            ' empty string if the procedure leaves p_msg unchanged.
            If p_msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_msg.Value)
            Else
                Return p_keys.Value
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds dropdown choices. A placeholder comes first, with element 0 of DropDownListFirstValue
    ''' as its description and element 1 as its code. OI and CI follow, with descriptions from the
    ''' language resource file.
    ''' </summary>
    Public Function GetInterfaceCList() As List(Of TIN_LPN_INTERFACES_VL)
        Try
            Dim l As New List(Of TIN_LPN_INTERFACES_VL)
            Dim i As TIN_LPN_INTERFACES_VL
            i = New TIN_LPN_INTERFACES_VL
            i.DESCRIPTION = DropDownListFirstValue()(0)
            i.CODE = DropDownListFirstValue()(1)
            l.Add(i)
            ' If a resource name is missing, GetString returns Nothing and that entry's
            ' description stays empty.
            Using rs = New Resources.ResXResourceSet(My.Resources.langFile)
                i = New TIN_LPN_INTERFACES_VL
                i.DESCRIPTION = rs.GetString("TinLpnsInterfaceOILbl")
                i.CODE = "OI"
                l.Add(i)
                i = New TIN_LPN_INTERFACES_VL
                i.DESCRIPTION = rs.GetString("TinLpnsInterfaceCILbl")
                i.CODE = "CI"
                l.Add(i)
            End Using
            Return l
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub SpOpenLpnInterface(ByVal LpnId As Long, ByVal User As String)
        Try
            ' Unless the procedure overwrites p_Msg, its starting text NULL fails the EXIT_SUCCESS
            ' test below and is thrown.
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Dim rc = Context.PK_INVENTORY_SP_LPN_OPENINTERFACE(LpnId, User, p_Msg)
            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            Else
                ' SaveChanges runs only after a successful status, so changes pending on the
                ' shared Context are not saved when the procedure reports an error.
                Context.SaveChanges()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Function SpUpdLpnLocation(ByVal LpnId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal User As String) As String
        Try
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Dim rc = Context.PK_INVENTORY_SP_LPN_UPDLOCATION(LpnId, LocationType, LocationId, User, p_Msg)
            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            Else
                Context.SaveChanges()
                ' At this point p_Msg.Value can only be EXIT_SUCCESS, so callers always receive
                ' that text.
                Return p_Msg.Value
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Sub SpCloseLpnInterface(ByVal LpnId As Long, ByVal User As String)
        Try
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Dim rc = Context.PK_INVENTORY_SP_LPN_CLOSEINTERFACE(LpnId, User, p_Msg)
            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            Else
                Context.SaveChanges()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same status and save handling as SpUnsuscribeLpn, but the procedure receives an
    ''' owner and a depot instead of one LPN id.
    ''' </summary>
    Public Function SpUnsuscribeAllLpns(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)
        Try
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Dim rc = Context.PK_INVENTORY_SP_UNSUSCRIBE_ALL_LPNS(OwnerId, DepotId, User, p_Msg)
            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            Else
                Context.SaveChanges()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Sub SpUnsuscribeLpn(ByVal LpnId As Long, ByVal User As String)
        Try
            Dim p_Msg As New ObjectParameter("p_Msg", "NULL")
            Dim rc = Context.PK_INVENTORY_SP_UNSUSCRIBE_LPN(LpnId, User, p_Msg)
            If p_Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_Msg.Value)
            Else
                Context.SaveChanges()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Runs the PK_PRINT_DPL.FN_GET_LPN_LABELS table function through ADO.NET rather than the
    ''' entity model. It returns one string per row, in reader order.
    ''' </summary>
    Public Function GetLabels(ByVal OwnerId As Long, ByVal Keys As String) As List(Of String)
        Try
            Dim sql As String = "SELECT COLUMN_VALUE FROM TABLE(PK_PRINT_DPL.FN_GET_LPN_LABELS(:P_OWNER_ID, :P_KEYS))"
            Dim Conn = Context.Database.Connection
            Try
                ' The context's connection is opened here explicitly. The Finally closes it again
                ' even when the command or the reader fails.
                Context.Database.Connection.Open()
                Using cmd As Oracle.DataAccess.Client.OracleCommand = New Oracle.DataAccess.Client.OracleCommand(sql, Context.Database.Connection)
                    cmd.CommandType = CommandType.Text
                    ' BindByName binds the :P_OWNER_ID and :P_KEYS placeholders by their names
                    ' rather than by their order.
                    cmd.BindByName = True
                    cmd.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("P_OWNER_ID", OwnerId))
                    ' A Nothing Keys is sent as DBNull, so the function receives SQL NULL. The
                    ' CObj casts give both branches of If the same type.
                    cmd.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("P_KEYS", If(CObj(Keys), CObj(DBNull.Value))))
                    Dim Labels As New List(Of String)
                    Using dr As Oracle.DataAccess.Client.OracleDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            Labels.Add(dr("COLUMN_VALUE").ToString())
                        End While
                    End Using
                    Return Labels
                End Using
            Finally
                Conn.Close()
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
