' Loads and updates rows of tmt_label_links, which tie an owner and a database table to a label.
' Every method runs on the connection the caller passes in. GetList returns the live links of one
' owner, each with its joined label attached. GeByCodigo returns at most one live link by its
' code, and Update rewrites a link's label id and query. Failures go to the debug output and are
' rethrown, so transaction and error handling stay with the caller.
Imports Oracle.DataAccess.Client
Public Class AsociacionEtiquetaDAO
	Private Context As MaintenanceContext
	Public Sub New(Context As MaintenanceContext)
		Me.Context = Context
	End Sub

	Public Function GetList(idPropietario As Integer, ByRef connection As OracleConnection) As List(Of AsociacionEtiquetaBE)
		Try
			Dim sql As String = "SELECT tmt_label_links.LLB_ID ID_ASOCIACION, 
	   tmt_label_links.LLB_NAME DENOMINACION,
	   tmt_label_links.LLB_TABLENAME NOMBRE_TABLA,
	   tmt_label_links.LLB_LABEL_ID ID_ETIQUETA,
	   tmt_label_links.LLB_OWNER_ID ID_PROPIETARIO,
	   tmt_label_links.LLB_QUERY QUERY,
	   tmt_label_links.LLB_PRIMARY_KEY COLUMNA_PK,
	   tmt_labels.LBL_NAME DENOMINACION1,
	   tmt_labels.LBL_WIDTH ANCHO,
	   tmt_labels.LBL_HEIGHT ALTO
FROM tmt_label_links
LEFT JOIN tmt_labels
ON tmt_label_links.LLB_LABEL_ID = tmt_labels.LBL_ID
WHERE tmt_label_links.LLB_DELETED = 'N'
AND tmt_label_links.LLB_OWNER_ID = :ID_PROPIETARIO "

			Dim Cmd As New OracleCommand(sql, connection)
			Cmd.CommandType = CommandType.Text
			' Binding by name lets :ID_PROPIETARIO match its parameter whatever order parameters
			' are added in.
			Cmd.BindByName = True
			Util.SetParameter(Cmd, "ID_PROPIETARIO", idPropietario, OracleDbType.Decimal)

			Dim result As New List(Of SW_MAINTENANCE.AsociacionEtiquetaBE)
			Dim dr As OracleDataReader = Cmd.ExecuteReader()
			Try
				While dr.Read()
					' The second constructor argument stays Nothing here. GeByCodigo does the
					' reverse: it fills that argument with LLB_CODE and leaves the name argument
					' Nothing, so each method yields a partly filled object.
					Dim o As New SW_MAINTENANCE.AsociacionEtiquetaBE(
						dr("ID_ASOCIACION"),
						Nothing,
						dr("DENOMINACION"),
						dr("NOMBRE_TABLA"),
						dr("ID_ETIQUETA"),
						dr("ID_PROPIETARIO"),
						dr("QUERY"),
						dr("COLUMNA_PK")
					)
					' Because of the LEFT JOIN, a link whose label row is missing still appears,
					' and DENOMINACION1, ANCHO and ALTO then reach EtiquetaBE as DBNull.
					o.Etiqueta = New EtiquetaBE(dr("ID_ETIQUETA"), Nothing, dr("DENOMINACION1"), dr("ANCHO"), dr("ALTO"))
					result.Add(o)
				End While
			Finally
				' Closing the reader and disposing the command in Finally still happens when
				' mapping a row throws.
				dr.Close()
				Cmd.Dispose()
			End Try
			Return result
		Catch e As Exception
			Debug.WriteLine("Excepcion en 'AsociacionEtiquetaDAO.GetList'" & vbLf & e.Message)
			Throw e
		End Try
	End Function

	Public Function GeByCodigo(codigo As String, ByRef connection As OracleConnection) As AsociacionEtiquetaBE
		Try
			Dim sql As String = "SELECT tmt_label_links.LLB_ID ID_ASOCIACION,
       tmt_label_links.LLB_CODE CODIGO,
       tmt_label_links.LLB_TABLENAME NOMBRE_TABLA,
       tmt_label_links.LLB_LABEL_ID ID_ETIQUETA,
       tmt_label_links.LLB_OWNER_ID ID_PROPIETARIO,
       tmt_label_links.LLB_QUERY QUERY,
       tmt_label_links.LLB_PRIMARY_KEY COLUMNA_PK
FROM tmt_label_links
WHERE tmt_label_links.LLB_DELETED = 'N'
AND tmt_label_links.LLB_CODE = :CODIGO "

			Dim Cmd As New OracleCommand(sql, connection)
			Cmd.CommandType = CommandType.Text
			Cmd.BindByName = True
			Cmd.Parameters.Add(New OracleParameter("CODIGO", OracleDbType.Varchar2))
			' A missing code is bound as DBNull. Since LLB_CODE = NULL is never true in SQL, no
			' row comes back and the method returns Nothing.
			If codigo = Nothing Then
				Cmd.Parameters("CODIGO").Value = DBNull.Value
			Else
				Cmd.Parameters("CODIGO").Value = codigo
			End If

			Dim result As AsociacionEtiquetaBE = Nothing
			Dim dr As OracleDataReader = Cmd.ExecuteReader()
			' Only the first row is read, so if several live links share a code, whichever the
			' database returns first wins.
			If dr.Read() Then
				result = New AsociacionEtiquetaBE(dr("ID_ASOCIACION"),
												  dr("CODIGO"),
												  Nothing,
												  dr("NOMBRE_TABLA"),
												  dr("ID_ETIQUETA"),
												  dr("ID_PROPIETARIO"),
												  dr("QUERY"),
												  dr("COLUMNA_PK"))
			End If
			dr.Close()
			Return result
		Catch e As Exception
			Debug.WriteLine("Excepcion en 'AsociacionEtiquetaDAO.GetListByTableName'" & vbLf & e.Message)
			Throw e
		End Try
	End Function


	Public Sub Update(o As AsociacionEtiquetaBE, ByRef connection As OracleConnection)
		Try
			' Only the label id and query change, and the statement does not check LLB_DELETED, so
			' a deleted link can still be updated.
			Dim sql As String = "UPDATE tmt_label_links SET LLB_LABEL_ID =:ID_ETIQUETA, LLB_QUERY =:QUERY WHERE LLB_ID = :ID_ASOCIACION"
			Dim Cmd As OracleCommand = connection.CreateCommand()
			Cmd.CommandText = sql

			' BindByName is left at the provider's default of positional binding, so these calls
			' must stay in the order their placeholders appear in the statement.
			Util.SetParameter(Cmd, "ID_ETIQUETA", o.IdEtiqueta, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "QUERY", o.Query, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "ID_ASOCIACION", o.IdAsociacion, OracleDbType.Decimal)

			Cmd.ExecuteNonQuery()
		Catch e As Exception
			Debug.WriteLine("Excepcion en 'AsociacionEtiquetaDAO.Update'" & vbLf & e.Message)
			Throw e
		End Try

	End Sub


End Class
