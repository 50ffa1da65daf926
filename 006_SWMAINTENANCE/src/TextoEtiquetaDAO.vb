' Reads and writes the text elements of a label in the Oracle table tmt_label_texts, using
' connections the caller supplies; no method here opens, closes or commits a connection. GetList
' loads the texts of one label that are not flagged as deleted into TextoEtiquetaBE objects.
' Create takes a new key from the table's sequence through GetSequence and then inserts the row,
' and Update rewrites every column of one row by its key. Delete only sets the deleted flag so
' that GetList stops returning the row, while DeleteAll physically removes every row of a label,
' flagged or not. Each method logs any exception to the debug output and rethrows it.
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types
Imports System.Data.SqlClient

Public Class TextoEtiquetaDAO

    ''' <summary>
    ''' Método con la consulta de texto de etiquetas 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList(IdEtiqueta As Integer, ByRef connection As Oracle.DataAccess.Client.OracleConnection) As List(Of TextoEtiquetaBE)

        Try

            Dim sql As String

            sql = "SELECT " &
                    "tmt_label_texts.LBT_ID ID, " &
                    "       tmt_label_texts.LBT_LABEL_ID ID_ETIQUETA, " &
                    "       tmt_label_texts.LBL_NAME NOMBRE, " &
                    "       tmt_label_texts.LBT_TEXT TEXTO, " &
                    "       tmt_label_texts.LBT_X X, " &
                    "       tmt_label_texts.LBT_Y Y, " &
                    "       tmt_label_texts.LBT_FONT_FAMILY FUENTE, " &
                    "       tmt_label_texts.LBT_FONT_SIZE TAMANIO, " &
                    "       tmt_label_texts.LBT_HEIGHT ALTO, " &
                    "       tmt_label_texts.LBT_ROTATION ROTACION, " &
                    "       tmt_label_texts.LBT_STYLE ESTILO" &
                " FROM " &
                    "tmt_label_texts" &
                " WHERE " &
                    "tmt_label_texts.LBT_DELETED = 'N' " &
                    "AND tmt_label_texts.LBT_LABEL_ID = :ID_ETIQUETA "

            Dim command As OracleCommand = New OracleCommand(sql, connection)
            command.CommandType = System.Data.CommandType.Text
            ' The parameter is matched to :ID_ETIQUETA by name rather than by its position.
            command.BindByName = True
            command.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))

            With command
                ' An id of 0 is bound as NULL, and an SQL comparison with NULL is never true, so
                ' GetList(0, ...) returns an empty list rather than every text.
                If (IdEtiqueta = 0) Then
                    .Parameters("ID_ETIQUETA").Value = DBNull.Value
                Else
                    .Parameters("ID_ETIQUETA").Value = IdEtiqueta
                End If

            End With

            Dim oItem As TextoEtiquetaBE

            Dim ID As Object
            Dim ID_ETIQUETA As Object
            Dim TEXTO As Object
            Dim NOMBRE As Object
            Dim X As Object
            Dim Y As Object
            Dim FUENTE As Object
            Dim TAMANIO As Object
            Dim ALTO As Object
            Dim ROTACION As Object
            Dim ESTILO As Object

            Dim _List As New List(Of TextoEtiquetaBE)
            Dim reader As OracleDataReader = command.ExecuteReader()

            Do While reader.Read()

                ' Values are kept as raw Object, so a DBNull from a nullable column reaches the
                ' TextoEtiquetaBE constructor unchanged, and that constructor handles the
                ' conversion.
                ID = reader("ID")
                ID_ETIQUETA = reader("ID_ETIQUETA")
                TEXTO = reader("TEXTO")
                NOMBRE = reader("NOMBRE")
                X = reader("X")
                Y = reader("Y")
                FUENTE = reader("FUENTE")
                TAMANIO = reader("TAMANIO")
                ALTO = reader("ALTO")
                ROTACION = reader("ROTACION")
                ESTILO = reader("ESTILO")

                oItem = New TextoEtiquetaBE(ID,
                                                       ID_ETIQUETA,
                                                       TEXTO,
                                                       NOMBRE,
                                                       X,
                                                       Y,
                                                       FUENTE,
                                                       TAMANIO,
                                                       ALTO,
                                                       ROTACION,
                                                       ESTILO)

                _List.Add(oItem)

            Loop
            reader.Close()

            Return _List

        Catch ex As Exception
            ' The message goes only to the debug output; the rethrow means the caller still
            ' receives the exception.
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.GetListBy'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Advances tmt_label_texts_SEQ and returns its new value. Each call uses up a value even if
    ''' the insert that follows fails, so the ids can have gaps.
    ''' </summary>
    Public Function GetSequence(ByRef connection As OracleConnection) As Int64
        Try
            Dim query As String

            query = "SELECT tmt_label_texts_SEQ.NEXTVAL FROM DUAL"

            Dim command As OracleCommand = New OracleCommand(query, connection)
            Return CLng(command.ExecuteScalar())
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.getSequence'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The caller's object is changed in place: its Id receives the sequence value before the
    ''' insert, so after the call it carries the new row's key. LBT_DELETED is always written as
    ''' 'N', which makes the row visible to GetList.
    ''' </summary>
    Public Sub Create(ByRef o As TextoEtiquetaBE, ByRef connection As OracleConnection)
        Try
            Dim query As String

            query = "INSERT INTO tmt_label_texts (LBT_ID, LBT_LABEL_ID, LBL_NAME, LBT_TEXT,    LBT_X, LBT_Y, LBT_FONT_FAMILY, LBT_FONT_SIZE, LBT_HEIGHT, LBT_ROTATION, LBT_STYLE, LBT_DELETED) VALUES (:ID, :ID_ETIQUETA, :NOMBRE, :TEXTO, :X, :Y, :FUENTE, :TAMANIO, :ALTO, :ROTACION, :ESTILO, 'N') "

            ' CInt narrows the Int64 to Integer and throws OverflowException once the sequence
            ' passes 2147483647.
            o.Id = CInt(GetSequence(connection))

            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = query

            ' Parameters are added in the same order as the placeholders appear in the INSERT,
            ' which keeps them aligned if binding is positional.
            Util.SetParameter(command, "ID", o.Id, OracleDbType.Decimal)
            Util.SetParameter(command, "ID_ETIQUETA", o.IdEtiqueta, OracleDbType.Decimal)
            Util.SetParameter(command, "NOMBRE", o.Nombre, OracleDbType.Varchar2)
            Util.SetParameter(command, "TEXTO", o.Texto, OracleDbType.Varchar2)
            Util.SetParameter(command, "X", o.X, OracleDbType.Double)
            Util.SetParameter(command, "Y", o.Y, OracleDbType.Double)
            Util.SetParameter(command, "FUENTE", o.Fuente, OracleDbType.Varchar2)
            Util.SetParameter(command, "TAMANIO", o.Tamanio, OracleDbType.Decimal)
            Util.SetParameter(command, "ALTO", o.Alto, OracleDbType.Double)
            Util.SetParameter(command, "ROTACION", o.Rotacion, OracleDbType.Decimal)
            Util.SetParameter(command, "ESTILO", o.Estilo, OracleDbType.Varchar2)

            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.Create'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose LBT_ID equals o.Id, including the label it belongs
    ''' to. LBT_DELETED is not touched, so a flagged row stays flagged. If no row has that id,
    ''' nothing changes and no error is raised.
    ''' </summary>
    Public Sub Update(ByVal o As TextoEtiquetaBE, ByRef connection As OracleConnection)

        Try

            Dim query As String

            query = "UPDATE tmt_label_texts SET " _
                    & "LBT_LABEL_ID=:ID_ETIQUETA, " _
                    & "LBL_NAME=:NOMBRE, " _
                    & "LBT_TEXT=:TEXTO, " _
                    & "LBT_X=:X, " _
                    & "LBT_Y=:Y, " _
                    & "LBT_FONT_FAMILY=:FUENTE, " _
                    & "LBT_FONT_SIZE=:TAMANIO, " _
                    & "LBT_HEIGHT=:ALTO, " _
                    & "LBT_ROTATION=:ROTACION, " _
                    & "LBT_STYLE=:ESTILO " _
                    & "WHERE LBT_ID = :ID"

            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = query

            Util.SetParameter(command, "ID_ETIQUETA", o.IdEtiqueta, OracleDbType.Decimal)
            Util.SetParameter(command, "NOMBRE", o.Nombre, OracleDbType.Varchar2)
            Util.SetParameter(command, "TEXTO", o.Texto, OracleDbType.Varchar2)
            Util.SetParameter(command, "X", o.X, OracleDbType.Decimal)
            Util.SetParameter(command, "Y", o.Y, OracleDbType.Decimal)
            Util.SetParameter(command, "FUENTE", o.Fuente, OracleDbType.Varchar2)
            Util.SetParameter(command, "TAMANIO", o.Tamanio, OracleDbType.Decimal)
            Util.SetParameter(command, "ALTO", o.Alto, OracleDbType.Decimal)
            Util.SetParameter(command, "ROTACION", o.Rotacion, OracleDbType.Decimal)
            Util.SetParameter(command, "ESTILO", o.Estilo, OracleDbType.Varchar2)
            ' ID is added last, matching the position of :ID at the end of the WHERE clause, after
            ' the SET placeholders.
            Util.SetParameter(command, "ID", o.Id, OracleDbType.Decimal)

            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.Update'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Elimina un texto de etiqueta
    ''' </summary>
    ''' <param name="o"></param>
    ''' <param name="connection"></param>
    ''' <remarks></remarks>
    Public Sub Delete(ByVal o As TextoEtiquetaBE, ByRef connection As OracleConnection)

        Try
            Dim query As String

            ' This is a soft delete: the row stays in the table with LBT_DELETED='Y', and the
            ' filter in GetList hides it. Calling it twice on the same row leaves the same result.
            query = "UPDATE tmt_label_texts SET LBT_DELETED='Y' WHERE LBT_ID = :ID"

            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = query
            Util.SetParameter(command, "ID", o.Id, OracleDbType.Decimal)
            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.Delete'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Elimina todos los textos de etiqueta dado un id de etiqueta
    ''' </summary>
    ''' <param name="IdEtiqueta"></param>
    ''' <param name="connection"></param>
    ''' <remarks></remarks>
    Public Sub DeleteAll(ByVal IdEtiqueta As Integer, ByRef connection As OracleConnection)

        Try
            Dim query As String

            ' Unlike Delete, this removes the rows physically, including those already flagged, so
            ' they cannot be brought back by clearing the flag. A label id with no texts deletes
            ' nothing and raises no error.
            query = "DELETE tmt_label_texts WHERE LBT_LABEL_ID = :ID_ETIQUETA"

            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = query
            Util.SetParameter(command, "ID_ETIQUETA", IdEtiqueta, OracleDbType.Decimal)
            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TextoEtiquetaDAO.DeleteAll'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Sub

End Class
