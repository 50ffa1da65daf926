''' <summary>
''' Reads and writes labels in tmt_labels, each with an owner, a name, a width and a height, over an
''' open Oracle connection the caller supplies, mapping each row to an EtiquetaBE. The queries
''' return only rows with LBL_DELETED = 'N': either every label of one owner, or a single label by
''' id. Create draws the key from tmt_labels_SEQ through GetSequence and stores it on the passed
''' object before inserting. Update rewrites the four data columns by id, and Delete only sets the
''' flag to 'Y', which hides the row from later reads. In the queries, Create and Update, a value
''' equal to its type's default, such as 0 or an empty string, is bound as NULL. Each method writes
''' the exception message to debug output and rethrows it.
''' </summary>
Public Class EtiquetaDAO

    Function GetList(ByVal IdPropietario As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As List(Of EtiquetaBE)
        Try
            Dim Command As Oracle.DataAccess.Client.OracleCommand
            ' The column aliases are the names the reader loop passes to Reader.Item, so renaming
            ' an alias means changing those keys as well.
            Dim sqlComando As String = "SELECT tmt_labels.LBL_ID ID_ETIQUETA," &
                                     "        tmt_labels.LBL_OWNER_ID ID_PROPIETARIO," &
                                     "        tmt_labels.LBL_NAME DENOMINACION," &
                                     "        tmt_labels.LBL_WIDTH ANCHO," &
                                     "        tmt_labels.LBL_HEIGHT ALTO" &
                                     " FROM tmt_labels" &
                                     " WHERE tmt_labels.LBL_DELETED = 'N'" &
                                     " AND tmt_labels.LBL_OWNER_ID = :ID_PROPIETARIO"
            Command = New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Command.CommandType = CommandType.Text
            Command.BindByName = True
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_PROPIETARIO", Oracle.DataAccess.Client.OracleDbType.Decimal))

            ' An owner id of 0 equals Nothing for an Integer, so it is bound as DBNull;
            ' LBL_OWNER_ID = NULL matches nothing and the list comes back empty.
            If IdPropietario = Nothing Then Command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else Command.Parameters("ID_PROPIETARIO").Value = IdPropietario

            Dim o As EtiquetaBE
            Dim ListaEscalas As New List(Of EtiquetaBE)
            Dim Reader As Oracle.DataAccess.Client.OracleDataReader

            Reader = Command.ExecuteReader
            ' Builds one EtiquetaBE per row; with no ORDER BY, the list keeps Oracle's row order.
            While Reader.Read
                Dim idEtiquetaValue As Object = Reader.Item("ID_ETIQUETA")
                Dim idPropietarioValue As Object = Reader.Item("ID_PROPIETARIO")
                Dim denominacionValue As Object = Reader.Item("DENOMINACION")
                Dim anchoValue As Object = Reader.Item("ANCHO")
                Dim altoValue As Object = Reader.Item("ALTO")

                o = New EtiquetaBE(idEtiquetaValue, idPropietarioValue, denominacionValue, anchoValue, altoValue)
                ListaEscalas.Add(o)
            End While
            Reader.Close()
            Return ListaEscalas
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.GetListBy'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing when no non-deleted label has this id, and also when the id is 0, because 0
    ''' is then bound as NULL. Only the first row the reader gives is read.
    ''' </summary>
    Function GetByKey(ByVal IdEtiqueta As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As EtiquetaBE
        Try
            Dim Command As Oracle.DataAccess.Client.OracleCommand
            Dim sqlComando As String = "SELECT tmt_labels.LBL_ID ID_ETIQUETA," &
                                     "        tmt_labels.LBL_OWNER_ID ID_PROPIETARIO," &
                                     "        tmt_labels.LBL_NAME DENOMINACION," &
                                     "        tmt_labels.LBL_WIDTH ANCHO," &
                                     "        tmt_labels.LBL_HEIGHT ALTO" &
                                     " FROM tmt_labels" &
                                     " WHERE tmt_labels.LBL_DELETED = 'N'" &
                                     " AND tmt_labels.LBL_ID = :ID_ETIQUETA"
            Command = New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Command.CommandType = CommandType.Text
            Command.BindByName = True
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_ETIQUETA", Oracle.DataAccess.Client.OracleDbType.Decimal))

            If IdEtiqueta = Nothing Then Command.Parameters("ID_ETIQUETA").Value = DBNull.Value Else Command.Parameters("ID_ETIQUETA").Value = IdEtiqueta

            Dim o As EtiquetaBE = Nothing
            Dim Reader As Oracle.DataAccess.Client.OracleDataReader

            Reader = Command.ExecuteReader
            ' Read is called once rather than in a loop, so any further matching rows are ignored.
            If Reader.Read Then
                Dim idEtiquetaValue As Object = Reader.Item("ID_ETIQUETA")
                Dim idPropietarioValue As Object = Reader.Item("ID_PROPIETARIO")
                Dim denominacionValue As Object = Reader.Item("DENOMINACION")
                Dim anchoValue As Object = Reader.Item("ANCHO")
                Dim altoValue As Object = Reader.Item("ALTO")

                o = New EtiquetaBE(idEtiquetaValue, idPropietarioValue, denominacionValue, anchoValue, altoValue)
            End If

            Reader.Close()
            Return o
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.GetByKey'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Every call consumes one value of tmt_labels_SEQ, even if the insert that follows fails. The
    ''' NEXTVAL number is narrowed to Long by CType.
    ''' </summary>
    Function GetSequence(ByRef connection As Oracle.DataAccess.Client.OracleConnection) As Long
        Try
            Dim sqlComando As String = "SELECT tmt_labels_SEQ.NEXTVAL FROM DUAL"
            Dim Command As New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Return CType(Command.ExecuteScalar, Long)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.getSequence'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The command comes from CreateCommand and BindByName keeps its ODP.NET default of False, so
    ''' parameters bind by position. The Add calls must therefore follow the order of the VALUES
    ''' placeholders.
    ''' </summary>
    Sub Create(ByRef o As EtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
        Dim Command As Oracle.DataAccess.Client.OracleCommand
        Dim sqlComando As String
        Try

            sqlComando = "INSERT INTO tmt_labels (LBL_ID, LBL_OWNER_ID, LBL_NAME, LBL_WIDTH, LBL_HEIGHT, LBL_DELETED) " &
                "VALUES (:ID_ETIQUETA, :ID_PROPIETARIO, :DENOMINACION, :ANCHO, :ALTO, 'N') "

            ' The key is stored on o before the parameters are bound. Since o is an object passed
            ' ByRef, the caller sees the new IdEtiqueta even if the insert then fails.
            o.IdEtiqueta = GetSequence(connection)
            Command = connection.CreateCommand
            Command.CommandText = sqlComando
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_ETIQUETA", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.IdEtiqueta = Nothing Then Command.Parameters("ID_ETIQUETA").Value = DBNull.Value Else Command.Parameters("ID_ETIQUETA").Value = o.IdEtiqueta
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_PROPIETARIO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.IdPropietario = Nothing Then Command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else Command.Parameters("ID_PROPIETARIO").Value = o.IdPropietario
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("DENOMINACION", Oracle.DataAccess.Client.OracleDbType.Varchar2))
            ' VB treats both Nothing and "" as equal to Nothing for a String, so an empty name is
            ' stored as NULL.
            If o.Denominacion = Nothing Then Command.Parameters("DENOMINACION").Value = DBNull.Value Else Command.Parameters("DENOMINACION").Value = o.Denominacion
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ANCHO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            ' For a numeric width, 0 equals Nothing; for example, Ancho = 0 is written as a NULL
            ' LBL_WIDTH, not as 0. The same applies to Alto on the next pair of lines.
            If o.Ancho = Nothing Then Command.Parameters("ANCHO").Value = DBNull.Value Else Command.Parameters("ANCHO").Value = o.Ancho
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ALTO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.Alto = Nothing Then Command.Parameters("ALTO").Value = DBNull.Value Else Command.Parameters("ALTO").Value = o.Alto
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Create'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The WHERE clause does not test LBL_DELETED, so a label that is already flagged as deleted is
    ''' updated too. The flag itself is left unchanged.
    ''' </summary>
    Sub Update(ByVal o As EtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
        Dim Command As Oracle.DataAccess.Client.OracleCommand
        Dim sqlComando As String
        Try

            ' The id is appended to the SQL text, while the four placeholders are bound
            ' positionally in the order they appear here. When no row has this id, nothing changes
            ' and no error is raised.
            sqlComando = "UPDATE tmt_labels SET LBL_OWNER_ID=:ID_PROPIETARIO," &
                                              " LBL_NAME=:DENOMINACION," &
                                              " LBL_WIDTH=:ANCHO," &
                                              " LBL_HEIGHT=:ALTO" &
                 " WHERE LBL_ID = " & o.IdEtiqueta

            Command = connection.CreateCommand
            Command.CommandText = sqlComando
            ' As in Create, the Add order must match the placeholder order above, because binding
            ' is by position.
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_PROPIETARIO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.IdPropietario = Nothing Then Command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else Command.Parameters("ID_PROPIETARIO").Value = o.IdPropietario
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("DENOMINACION", Oracle.DataAccess.Client.OracleDbType.Varchar2))
            If o.Denominacion = Nothing Then Command.Parameters("DENOMINACION").Value = DBNull.Value Else Command.Parameters("DENOMINACION").Value = o.Denominacion
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ANCHO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.Ancho = Nothing Then Command.Parameters("ANCHO").Value = DBNull.Value Else Command.Parameters("ANCHO").Value = o.Ancho
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ALTO", Oracle.DataAccess.Client.OracleDbType.Decimal))
            If o.Alto = Nothing Then Command.Parameters("ALTO").Value = DBNull.Value Else Command.Parameters("ALTO").Value = o.Alto
            Command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Update'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the label by setting LBL_DELETED to 'Y'; the row stays in the table, but
    ''' GetList and GetByKey no longer return it.
    ''' </summary>
    Sub Delete(ByVal o As EtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
        Try
            ' The id is appended to the SQL text rather than bound. An id with no matching row
            ' changes nothing and raises no error.
            Dim sqlComando As String = "UPDATE tmt_labels SET LBL_DELETED='Y' WHERE LBL_ID = " & o.IdEtiqueta
            Dim Command As Oracle.DataAccess.Client.OracleCommand = connection.CreateCommand()
            Command.CommandText = sqlComando
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Delete'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub
End Class
