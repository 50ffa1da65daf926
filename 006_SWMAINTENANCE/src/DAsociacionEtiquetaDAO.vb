''' <summary>
''' Reads and writes the detail rows of a label link in tmt_label_links_details, each holding a
''' column, an object type and an object name, over an Oracle connection the caller supplies already
''' open; no method here opens, closes or commits it. The two reads find details through the parent
''' link, by its numeric LLB_ID or by its LLB_CODE, and map each row to a DAsociacionEtiquetaBE,
''' returning only rows whose LLD_DELETED is 'N'. Create first draws a key from the details sequence
''' through GetSequence, writes it into the passed object, then inserts the row with the user name,
''' dates from the context and version 1. Delete and DeleteAll never remove rows; they set the flag
''' to 'Y', which hides the rows from later reads. Each query and command method writes the
''' exception message to debug output and rethrows it.
''' </summary>
Public Class DAsociacionEtiquetaDAO
    ''' <summary>
    ''' Kept only so that Create can pass it to Util.GetCurrentDate when stamping the creation and
    ''' modification dates.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Function GetList(ByVal idAsociacion As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As List(Of DAsociacionEtiquetaBE)
        Try
            Dim Command As Oracle.DataAccess.Client.OracleCommand
            ' The inner join returns a detail only if its parent link row exists. Only the
            ' detail's own deleted flag is tested, and only detail columns are selected, so LLB_ID
            ' and LLB_CODE serve purely as filters.
            Dim sqlComando As String = "SELECT tmt_label_links_details.* FROM tmt_label_links" &
                 " INNER JOIN tmt_label_links_details" &
                 " ON tmt_label_links.LLB_ID = tmt_label_links_details.LLD_LABEL_LINK_ID" &
                 " WHERE tmt_label_links_details.LLD_DELETED = 'N'" &
                 " AND tmt_label_links.LLB_ID = :ID_ASOCIACION "
            Command = New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Command.CommandType = CommandType.Text
            ' With BindByName set, ODP.NET matches :ID_ASOCIACION by its name instead of by the
            ' position of the parameter.
            Command.BindByName = True
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ID_ASOCIACION", Oracle.DataAccess.Client.OracleDbType.Decimal))

            ' For an Integer, Nothing is 0. An id of 0 is therefore bound as DBNull, LLB_ID = NULL
            ' is never true, and the method returns an empty list instead of raising an error.
            If idAsociacion = Nothing Then Command.Parameters("ID_ASOCIACION").Value = DBNull.Value Else Command.Parameters("ID_ASOCIACION").Value = idAsociacion

            Dim o As DAsociacionEtiquetaBE
            Dim ListaEscalas As New List(Of DAsociacionEtiquetaBE)
            Dim Reader As Oracle.DataAccess.Client.OracleDataReader

            ' There is no ORDER BY, so the list keeps whatever order Oracle returns the rows in.
            Reader = Command.ExecuteReader
            Try
                While Reader.Read
                    ' The values are passed on as raw Objects, so a NULL column reaches the BE
                    ' constructor as DBNull.Value, unconverted.
                    Dim idValue As Object = Reader.Item("LLD_ID")
                    Dim idAsociacionValue As Object = Reader.Item("LLD_LABEL_LINK_ID")
                    Dim columnaValue As Object = Reader.Item("LLD_COLUMN")
                    Dim tipoObjetoValue As Object = Reader.Item("LLD_OBJECT_TYPE")
                    Dim nombreObjetoValue As Object = Reader.Item("LLD_OBJECT_NAME")

                    o = New DAsociacionEtiquetaBE(idValue, idAsociacionValue, columnaValue, tipoObjetoValue, nombreObjetoValue)
                    ListaEscalas.Add(o)
                End While
            Finally
                ' Runs even when mapping a row throws, so the reader never stays open on the
                ' caller's connection.
                Reader.Close()
            End Try
            Return ListaEscalas
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.GetListByTableName'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same query and mapping as GetList, but the parent link is chosen by its code string rather
    ''' than by its id.
    ''' </summary>
    Function GetListByAsociacion(ByVal codigo As String, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As List(Of DAsociacionEtiquetaBE)
        Try
            Dim Command As Oracle.DataAccess.Client.OracleCommand
            Dim sqlComando As String = "SELECT tmt_label_links_details.* FROM tmt_label_links" &
                 " INNER JOIN tmt_label_links_details" &
                 " ON tmt_label_links.LLB_ID = tmt_label_links_details.LLD_LABEL_LINK_ID" &
                 " WHERE tmt_label_links_details.LLD_DELETED = 'N'" &
                 " AND tmt_label_links.LLB_CODE = :CODIGO "
            Command = New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Command.CommandType = CommandType.Text
            Command.BindByName = True
            Command.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("CODIGO", Oracle.DataAccess.Client.OracleDbType.Varchar2))

            ' VB string comparison treats Nothing and "" as equal. Either one is bound as DBNull,
            ' which matches no LLB_CODE, so the result is an empty list.
            If codigo = Nothing Then Command.Parameters("CODIGO").Value = DBNull.Value Else Command.Parameters("CODIGO").Value = codigo

            Dim o As DAsociacionEtiquetaBE
            Dim ListaEscalas As New List(Of DAsociacionEtiquetaBE)
            Dim Reader As Oracle.DataAccess.Client.OracleDataReader

            Reader = Command.ExecuteReader
            Try
                While Reader.Read
                    Dim idValue As Object = Reader.Item("LLD_ID")
                    Dim idAsociacionValue As Object = Reader.Item("LLD_LABEL_LINK_ID")
                    Dim columnaValue As Object = Reader.Item("LLD_COLUMN")
                    Dim tipoObjetoValue As Object = Reader.Item("LLD_OBJECT_TYPE")
                    Dim nombreObjetoValue As Object = Reader.Item("LLD_OBJECT_NAME")

                    o = New DAsociacionEtiquetaBE(idValue, idAsociacionValue, columnaValue, tipoObjetoValue, nombreObjetoValue)
                    ListaEscalas.Add(o)
                End While
            Finally
                Reader.Close()
            End Try
            Return ListaEscalas
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.GetListByTableName'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Every call advances tmt_label_links_details_SEQ, even if the caller never uses the value.
    ''' CType narrows the numeric NEXTVAL to a Long.
    ''' </summary>
    Function GetSequence(ByRef connection As Oracle.DataAccess.Client.OracleConnection) As Long
        Try
            Dim sqlComando As String = "SELECT tmt_label_links_details_SEQ.NEXTVAL FROM DUAL"
            Dim Command As New Oracle.DataAccess.Client.OracleCommand(sqlComando, connection)
            Return CType(Command.ExecuteScalar, Long)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.getSequence'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' After this call o.Id holds the new key. If the insert fails, o keeps that Id and the
    ''' sequence value is used up.
    ''' </summary>
    Sub Create(ByRef o As DAsociacionEtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection, ByVal UserName As String)
        Try
            Dim sqlComando As String = "INSERT INTO tmt_label_links_details (LLD_ID, LLD_LABEL_LINK_ID, LLD_COLUMN, LLD_OBJECT_TYPE, LLD_OBJECT_NAME, LLD_DELETED,LLD_CREATED_BY,LLD_CREATED_ON,LLD_MODIFIED_BY,LLD_MODIFIED_ON,LLD_VERSION)" &
                 "VALUES (:ID, :ID_ASOCIACION, :COLUMNA, :TIPO_OBJETO, :NOMBRE_OBJETO, 'N', :USERNAME,:CREATE_ON,:MODIFIED_BY, :MODIFIED_ON,:VERSION)"

            ' The key must be taken before the parameters are built, because the ID parameter is
            ' read from o.Id.
            o.Id = GetSequence(connection)
            Dim cm As Oracle.DataAccess.Client.OracleCommand = connection.CreateCommand()
            cm.CommandText = sqlComando
            ' The SetParameter calls follow the same order as the placeholders in the VALUES list.
            Util.SetParameter(cm, "ID", o.Id, Oracle.DataAccess.Client.OracleDbType.Decimal)
            Util.SetParameter(cm, "ID_ASOCIACION", o.IdAsociacion, Oracle.DataAccess.Client.OracleDbType.Decimal)
            Util.SetParameter(cm, "COLUMNA", o.Columna, Oracle.DataAccess.Client.OracleDbType.Varchar2)
            Util.SetParameter(cm, "TIPO_OBJETO", o.TipoObjeto, Oracle.DataAccess.Client.OracleDbType.Varchar2)
            Util.SetParameter(cm, "NOMBRE_OBJETO", o.NombreObjeto, Oracle.DataAccess.Client.OracleDbType.Varchar2)
            Util.SetParameter(cm, "USERNAME", UserName, Oracle.DataAccess.Client.OracleDbType.Varchar2)
            ' The creation and modification dates come from two separate GetCurrentDate calls
            ' rather than one shared value.
            Util.SetParameter(cm, "CREATE_ON", Util.GetCurrentDate(Context), Oracle.DataAccess.Client.OracleDbType.Date)
            Util.SetParameter(cm, "MODIFIED_BY", UserName, Oracle.DataAccess.Client.OracleDbType.Varchar2)
            Util.SetParameter(cm, "MODIFIED_ON", Util.GetCurrentDate(Context), Oracle.DataAccess.Client.OracleDbType.Date)
            ' A new row always starts at version 1; nothing in this class changes LLD_VERSION
            ' afterwards.
            Util.SetParameter(cm, "VERSION", 1, Oracle.DataAccess.Client.OracleDbType.Int32)

            cm.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.Create'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes one detail by o.Id, appending the id to the SQL text instead of binding it; for
    ''' example, Id 42 gives "... WHERE LLD_ID = 42". When no row matches, nothing changes and no
    ''' error is raised.
    ''' </summary>
    Sub Delete(ByVal o As DAsociacionEtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
        Try
            Dim sqlComando As String = "UPDATE tmt_label_links_details SET LLD_DELETED='Y' WHERE LLD_ID = " & o.Id

            Dim cm As Oracle.DataAccess.Client.OracleCommand = connection.CreateCommand()
            cm.CommandText = sqlComando
            cm.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.Delete'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Flags every detail of the link, including rows already flagged; the tmt_label_links row
    ''' itself is not touched.
    ''' </summary>
    Sub DeleteAll(ByVal idAsociacion As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
        Try
            Dim sqlComando As String = "UPDATE tmt_label_links_details SET LLD_DELETED = 'Y' WHERE LLD_LABEL_LINK_ID = " & idAsociacion

            Dim cm As Oracle.DataAccess.Client.OracleCommand = connection.CreateCommand()
            cm.CommandText = sqlComando

            cm.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'DAsociacionEtiquetaDAO.DeleteAll'" & vbNewLine & ex.Message)
            Throw ex
        End Try
    End Sub

End Class
