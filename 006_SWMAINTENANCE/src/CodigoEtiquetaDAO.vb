' Maintains tmt_label_codes, the codes placed on a label, on the connection the caller passes in.
' GetList reads the live codes of one label. Create draws a new id from tmt_label_codes_SEQ
' through GetSequence, stores it on the passed object and then inserts the row. Update rewrites a
' row by id, Delete only marks one row deleted, and DeleteAll physically removes every row of a
' label. Failures are written to the debug output and rethrown.
Imports Oracle.DataAccess.Client
Public Class CodigoEtiquetaDAO
	Public Function GetList(IdEtiqueta As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As List(Of SW_MAINTENANCE.CodigoEtiquetaBE)
		Try
			Dim sql As String = "SELECT tmt_label_codes.LBC_ID ID,
       tmt_label_codes.LBC_LABEL_ID ID_ETIQUETA,
       tmt_label_codes.LBC_NAME NOMBRE,
       tmt_label_codes.LBC_CODE CODIGO,
       tmt_label_codes.LBC_X X,
       tmt_label_codes.LBC_Y Y,
       tmt_label_codes.LBC_CODE_TYPE TIPO_ETIQUETA,
       tmt_label_codes.LBC_HEIGHT ALTO,
       tmt_label_codes.LBC_ROTATION ROTACION,
       tmt_label_codes.LBC_NARROW_BAR BARRA_ESTRECHA,
       tmt_label_codes.LBC_WIDE_BAR BARRA_ANCHA
FROM tmt_label_codes
WHERE tmt_label_codes.LBC_DELETED = 'N'
AND tmt_label_codes.LBC_LABEL_ID = :ID_ETIQUETA "

			Dim Cmd As New Oracle.DataAccess.Client.OracleCommand(sql, connection)
			Cmd.CommandType = CommandType.Text
			Cmd.BindByName = True

			Cmd.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))
			' An id of 0 is bound as DBNull, and LBC_LABEL_ID = NULL matches nothing, so the
			' result is an empty list rather than an error.
			If IdEtiqueta = 0 Then
				Cmd.Parameters("ID_ETIQUETA").Value = DBNull.Value
			Else
				Cmd.Parameters("ID_ETIQUETA").Value = IdEtiqueta
			End If

			Dim result As New List(Of SW_MAINTENANCE.CodigoEtiquetaBE)
			Using dr As Oracle.DataAccess.Client.OracleDataReader = Cmd.ExecuteReader()
				While dr.Read()
					' Values are looked up by column alias, so SELECT order does not matter. What
					' must be kept is the constructor's order, which puts CODIGO before NOMBRE.
					Dim o As New SW_MAINTENANCE.CodigoEtiquetaBE(
							dr("ID"),
							dr("ID_ETIQUETA"),
							dr("CODIGO"),
							dr("NOMBRE"),
							dr("X"),
							dr("Y"),
							dr("TIPO_ETIQUETA"),
							dr("ALTO"),
							dr("ROTACION"),
							dr("BARRA_ESTRECHA"),
							dr("BARRA_ANCHA")
							)
					result.Add(o)
				End While
				dr.Close()
			End Using
			Return result
		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.GetListBy'" & vbLf & ex.Message)
			Throw ex
		End Try
	End Function

	Public Function GetSequence(ByRef connection As Oracle.DataAccess.Client.OracleConnection) As Long
		Try
			' NEXTVAL advances the sequence on every call, even when the insert that follows
			' fails, so ids can have gaps.
			Dim sql As String = "SELECT tmt_label_codes_SEQ.NEXTVAL FROM DUAL"
			Dim cmd As New Oracle.DataAccess.Client.OracleCommand(sql, connection)
			' ExecuteScalar returns the single value as an Oracle number, which CLng converts to
			' Long.
			Return CLng(cmd.ExecuteScalar())
		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.getSequence'" & vbLf & ex.Message)
			Throw ex
		End Try
	End Function


	Public Sub Create(ByRef o As CodigoEtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
		Try
			' Rotation is always written as 0 and LBC_DELETED as 'N', so a new code is visible to
			' GetList at once.
			Dim sql As String = "INSERT INTO tmt_label_codes (LBC_ID, LBC_LABEL_ID, LBC_NAME, LBC_CODE, LBC_X, LBC_Y, LBC_CODE_TYPE, LBC_HEIGHT, LBC_ROTATION, LBC_NARROW_BAR, LBC_WIDE_BAR, LBC_DELETED) VALUES (:ID, :ID_ETIQUETA, :NOMBRE, :CODIGO, :X, :Y, :TIPO_ETIQUETA, :ALTO, 0, :BARRA_ESTRECHA, :BARRA_ANCHA, 'N') "

			' The id is set before the INSERT runs. If the insert throws, o still carries a
			' sequence value that was never stored.
			o.Id = GetSequence(connection)

			Dim Cmd As OracleCommand = connection.CreateCommand()
			Cmd.CommandText = sql

			' With no BindByName set, these calls follow the VALUES placeholder order. The literal
			' 0 between :ALTO and :BARRA_ESTRECHA takes no parameter.
			Util.SetParameter(Cmd, "ID", o.Id, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "ID_ETIQUETA", o.IdEtiqueta, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "NOMBRE", o.Nombre, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "CODIGO", o.Codigo, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "X", o.X, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "Y", o.Y, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "TIPO_ETIQUETA", o.TipoEtiqueta, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "ALTO", o.Alto, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "BARRA_ESTRECHA", o.BarraEstrecha, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "BARRA_ANCHA", o.BarraAncha, OracleDbType.Decimal)

			Cmd.ExecuteNonQuery()

		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.Create'" & vbLf & ex.Message)
			Throw ex
		End Try
	End Sub

	Public Sub Update(o As CodigoEtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)

		Try
			' Rotation is reset to 0 on every update, and LBC_DELETED is left as it is, so
			' updating a deleted code does not make it visible again.
			Dim sql As String = "UPDATE tmt_label_codes SET LBC_LABEL_ID=:ID_ETIQUETA, LBC_NAME=:NOMBRE, LBC_CODE=:CODIGO, LBC_X=:X, LBC_Y=:Y, LBC_CODE_TYPE=:TIPO_ETIQUETA, LBC_HEIGHT=:ALTO, LBC_ROTATION=0, LBC_NARROW_BAR=:BARRA_ESTRECHA, LBC_WIDE_BAR=:BARRA_ANCHA WHERE LBC_ID = :ID"

			Dim Cmd As OracleCommand = connection.CreateCommand()
			Cmd.CommandText = sql

			Util.SetParameter(Cmd, "ID_ETIQUETA", o.IdEtiqueta, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "NOMBRE", o.Nombre, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "CODIGO", o.Codigo, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "X", o.X, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "Y", o.Y, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "TIPO_ETIQUETA", o.TipoEtiqueta, OracleDbType.Varchar2)
			Util.SetParameter(Cmd, "ALTO", o.Alto, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "BARRA_ESTRECHA", o.BarraEstrecha, OracleDbType.Decimal)
			Util.SetParameter(Cmd, "BARRA_ANCHA", o.BarraAncha, OracleDbType.Decimal)
			' ID goes last because :ID is the last placeholder, in the WHERE clause.
			Util.SetParameter(Cmd, "ID", o.Id, OracleDbType.Decimal)

			Cmd.ExecuteNonQuery()

		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.Update'" & vbLf & ex.Message)
			Throw ex
		End Try

	End Sub

	Public Sub Delete(o As CodigoEtiquetaBE, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
		Try
			' This is a soft delete: the row stays in the table, and only GetList's LBC_DELETED =
			' 'N' filter hides it.
			Dim sql As String = "UPDATE tmt_label_codes SET LBC_DELETED='Y' WHERE LBC_ID = :ID"
			Dim Cmd As OracleCommand = connection.CreateCommand()
			Cmd.CommandText = sql
			Util.SetParameter(Cmd, "ID", o.Id, OracleDbType.Decimal)

			Cmd.ExecuteNonQuery()
		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.Delete'" & vbLf & ex.Message)
			Throw ex
		End Try
	End Sub

	Public Sub DeleteAll(IdEtiqueta As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection)
		Try
			' Unlike Delete, this removes rows outright, every code of the label including ones
			' already marked deleted.
			Dim sql As String = "DELETE tmt_label_codes WHERE LBC_LABEL_ID = :ID_ETIQUETA"
			Dim Cmd As OracleCommand = connection.CreateCommand()
			Cmd.CommandText = sql
			Util.SetParameter(Cmd, "ID_ETIQUETA", IdEtiqueta, OracleDbType.Decimal)

			Cmd.ExecuteNonQuery()
		Catch ex As Exception
			Debug.WriteLine("Excepcion en 'CodigoEtiquetaDAO.Delete'" & vbLf & ex.Message)
			Throw ex
		End Try
	End Sub
End Class
