' Reads and maintains label records (id, owner, name, width, height) in an Oracle database through
' ODP.NET, and also looks up a single pallet by its code. GetList opens its own connection from
' the connection string of the MaintenanceContext given to the constructor. Every other method
' runs on an OracleConnection the caller supplies and must already have open; none of them opens,
' closes or commits it. Create calls GetSequence on that same connection to take the new id before
' inserting. Each method writes any exception to the debug output and throws it again to the
' caller.
#Region "Imports"

Imports System.Data.Entity
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types
#End Region

Public Class TmtLabelSettingsDao

#Region "Propiedades"

    ''' <summary>
    ''' Only GetList uses this, and only for its connection string.
    ''' </summary>
    Private Context As MaintenanceContext

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The context is stored without a check, so passing Nothing only fails later, when GetList
    ''' reads Context.Database.
    ''' </summary>
    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

#End Region

#Region "Metodos Publicos"

    ''' <summary>
    ''' Retorna un listado con todas las etiquetas
    ''' </summary>
    ''' <returns></returns>
    Public Function GetList(
    ByVal IdPropietario As Integer
    ) As List(Of EtiquetaBE)

        Try

            Dim sqlSentence As String
            ' The column aliases are the keys the reader uses below, so renaming an alias means
            ' renaming the matching reader key.
            sqlSentence = "SELECT tmt_labels.LBL_ID ID_ETIQUETA, " &
                          "       tmt_labels.LBL_OWNER_ID ID_PROPIETARIO, " &
                          "       tmt_labels.LBL_NAME DENOMINACION, " &
                          "       tmt_labels.LBL_WIDTH ANCHO, " &
                          "       tmt_labels.LBL_HEIGHT ALTO " &
                          "FROM tmt_labels " &
                          "WHERE tmt_labels.LBL_DELETED = 'N' " &
                          "AND tmt_labels.LBL_OWNER_ID = :ID_PROPIETARIO"

            ' The connection is disposed at End Using, including when the method returns from
            ' inside the block or an exception leaves it.
            Using conn As New OracleConnection(Context.Database.Connection.ConnectionString)
            conn.Open()

            Dim command As New OracleCommand(sqlSentence, conn)
            command.CommandType = CommandType.Text
            ' With BindByName set, the parameter is matched to the :ID_PROPIETARIO placeholder by
            ' name rather than by position.
            command.BindByName = True

            command.Parameters.Add(New OracleParameter("ID_PROPIETARIO", OracleDbType.Decimal))
            ' An owner id of 0 binds NULL, and LBL_OWNER_ID = NULL is never true in SQL, so
            ' GetList(0) returns an empty list rather than all labels.
            If IdPropietario = 0 Then command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else command.Parameters("ID_PROPIETARIO").Value = IdPropietario

            Dim lista As List(Of EtiquetaBE) = New List(Of EtiquetaBE)

            Dim reader As OracleDataReader = command.ExecuteReader()

            Dim RowData As EtiquetaBE
            ' Each row becomes one EtiquetaBE in the order Oracle returns them, since the query
            ' has no ORDER BY. Values are passed as Object, so a database null reaches the
            ' EtiquetaBE constructor as DBNull.Value.
            While reader.Read()
                Dim IdEtiqueta, IdPropietario1, Denominacion, Ancho, Alto As Object
                IdEtiqueta = reader("ID_ETIQUETA")
                IdPropietario1 = reader("ID_PROPIETARIO")
                Denominacion = reader("DENOMINACION")
                Ancho = reader("ANCHO")
                Alto = reader("ALTO")

                RowData = New EtiquetaBE(IdEtiqueta, IdPropietario1, Denominacion, Ancho, Alto)

                lista.Add(RowData)
            End While
            reader.Close()

            Return lista
            End Using

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.GetListBy'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Retorna un Etiqueta a partir de su clave
    ''' </summary>
    ''' <param name="IdEtiqueta"></param>
    ''' <param name="connection"></param>
    ''' <returns></returns>
    Public Function GetByKey(
    ByVal IdEtiqueta As Integer,
    ByRef connection As OracleConnection
    ) As EtiquetaBE

        Try

            Dim sqlSentence As String
            sqlSentence = "SELECT tmt_labels.LBL_ID ID_ETIQUETA, " &
                          "       tmt_labels.LBL_OWNER_ID ID_PROPIETARIO, " &
                          "       tmt_labels.LBL_NAME DENOMINACION, " &
                          "       tmt_labels.LBL_WIDTH ANCHO, " &
                          "       tmt_labels.LBL_HEIGHT ALTO " &
                          "FROM tmt_labels " &
                          "WHERE tmt_labels.LBL_DELETED = 'N' " &
                          "AND tmt_labels.LBL_ID = :ID_ETIQUETA"

            ' Runs on the caller's connection as it is, so that connection must already be open.
            Dim command As New OracleCommand(sqlSentence, connection)
            command.CommandType = CommandType.Text
            command.BindByName = True

            command.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))
            ' An id of 0 binds NULL, which matches no row, so GetByKey(0) returns Nothing.
            If IdEtiqueta = 0 Then command.Parameters("ID_ETIQUETA").Value = DBNull.Value Else command.Parameters("ID_ETIQUETA").Value = IdEtiqueta

            Dim obj As EtiquetaBE = Nothing

            Dim reader As OracleDataReader = command.ExecuteReader()
            ' Only the first row is read. Nothing is returned when no undeleted label has this id.
            If reader.Read() Then
                Dim IdEtiqueta1, IdPropietario, Denominacion, Ancho, Alto As Object
                IdEtiqueta1 = reader("ID_ETIQUETA")
                IdPropietario = reader("ID_PROPIETARIO")
                Denominacion = reader("DENOMINACION")
                Ancho = reader("ANCHO")
                Alto = reader("ALTO")

                obj = New EtiquetaBE(IdEtiqueta1, IdPropietario, Denominacion, Ancho, Alto)
            End If
            reader.Close()

            Return obj

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.GetByKey'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Retorna la secuencia normal
    ''' </summary>
    Public Function GetSequence(
    ByRef connection As OracleConnection
    ) As Long

        Try

            Dim sqlSentence As String
            ' Each call advances WMS_ETIQUETAS_SEQ by one. A value that is taken is not given back
            ' if the later insert fails, so stored ids can have gaps.
            sqlSentence = "SELECT WMS_ETIQUETAS_SEQ.NEXTVAL FROM DUAL"

            Dim command As New OracleCommand(sqlSentence, connection)

            ' ExecuteScalar returns an Object, which is converted to Long on return.
            Return command.ExecuteScalar()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.getSequence'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Crear una etiqueta
    ''' </summary>
    ''' <param name="o"></param>
    ''' <param name="connection"></param>
    Public Sub Create(
    ByRef o As EtiquetaBE,
    ByRef connection As OracleConnection
    )

        Try

            Dim sqlSentence As String
            sqlSentence = "INSERT INTO ETIQUETAS " &
                          "(ID_ETIQUETA, " &
                          "ID_PROPIETARIO, " &
                          "DENOMINACION, " &
                          "ANCHO, " &
                          "ALTO, " &
                          "ELIMINADO) " &
                          "VALUES " &
                          "(:ID_ETIQUETA, " &
                          ":ID_PROPIETARIO, " &
                          ":DENOMINACION, " &
                          ":ANCHO, " &
                          ":ALTO, " &
                          "'N') "

            ' The id is taken before the parameters are bound so the INSERT can carry it. Because
            ' o is ByRef, the caller's object holds the new id after the call.
            o.IdEtiqueta = GetSequence(connection)

            ' CreateCommand leaves BindByName at the ODP.NET default of False, so parameters bind
            ' by position. They are added below in the same order as the VALUES placeholders, and
            ' both must be reordered together.
            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = sqlSentence

            command.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))
            ' The id comes from the sequence, so it is NULL only if the sequence yields 0.
            If o.IdEtiqueta = 0 Then command.Parameters("ID_ETIQUETA").Value = DBNull.Value Else command.Parameters("ID_ETIQUETA").Value = o.IdEtiqueta

            command.Parameters.Add(New OracleParameter("ID_PROPIETARIO", OracleDbType.Decimal))
            ' Zero-valued fields are stored as NULL; for example, IdPropietario = 0 inserts
            ' ID_PROPIETARIO as NULL.
            If o.IdPropietario = 0 Then command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else command.Parameters("ID_PROPIETARIO").Value = o.IdPropietario

            command.Parameters.Add(New OracleParameter("DENOMINACION", OracleDbType.Varchar2))
            ' If Denominacion is a String, VB's = Nothing is true for both Nothing and "", so
            ' either one is stored as NULL.
            If o.Denominacion = Nothing Then command.Parameters("DENOMINACION").Value = DBNull.Value Else command.Parameters("DENOMINACION").Value = o.Denominacion

            command.Parameters.Add(New OracleParameter("ANCHO", OracleDbType.Decimal))
            If o.Ancho = 0 Then command.Parameters("ANCHO").Value = DBNull.Value Else command.Parameters("ANCHO").Value = o.Ancho

            command.Parameters.Add(New OracleParameter("ALTO", OracleDbType.Decimal))
            ' If Alto is numeric, comparing it with Nothing is the same as comparing it with zero,
            ' so a height of 0 is stored as NULL.
            If o.Alto = Nothing Then command.Parameters("ALTO").Value = DBNull.Value Else command.Parameters("ALTO").Value = o.Alto

            ' ELIMINADO is fixed to 'N' in the SQL text, so a new label always starts as not
            ' deleted.
            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Create'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' modificar una etiqueta
    ''' </summary>
    ''' <param name="o"></param>
    ''' <param name="connection"></param>
    Public Sub Update(
    ByVal o As EtiquetaBE,
    ByRef connection As OracleConnection
    )

        Try

            Dim sqlSentence As String
            ' ELIMINADO is not in the SET list, so updating a label marked deleted leaves it
            ' marked.
            sqlSentence = "UPDATE ETIQUETAS " &
                          "SET ID_PROPIETARIO=:ID_PROPIETARIO, " &
                          "DENOMINACION=:DENOMINACION, " &
                          "ANCHO=:ANCHO, " &
                          "ALTO=:ALTO " &
                          "WHERE ID_ETIQUETA = :ID_ETIQUETA"

            ' Binding is positional here as well. ID_ETIQUETA is added last because its
            ' placeholder comes last, in the WHERE clause.
            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = sqlSentence

            command.Parameters.Add(New OracleParameter("ID_PROPIETARIO", OracleDbType.Decimal))
            If o.IdPropietario = 0 Then command.Parameters("ID_PROPIETARIO").Value = DBNull.Value Else command.Parameters("ID_PROPIETARIO").Value = o.IdPropietario

            command.Parameters.Add(New OracleParameter("DENOMINACION", OracleDbType.Varchar2))
            If o.Denominacion = Nothing Then command.Parameters("DENOMINACION").Value = DBNull.Value Else command.Parameters("DENOMINACION").Value = o.Denominacion

            command.Parameters.Add(New OracleParameter("ANCHO", OracleDbType.Decimal))
            If o.Ancho = 0 Then command.Parameters("ANCHO").Value = DBNull.Value Else command.Parameters("ANCHO").Value = o.Ancho

            command.Parameters.Add(New OracleParameter("ALTO", OracleDbType.Decimal))
            If o.Alto = Nothing Then command.Parameters("ALTO").Value = DBNull.Value Else command.Parameters("ALTO").Value = o.Alto

            command.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))
            ' The id is bound as it is, with no zero check. The row count from ExecuteNonQuery is
            ' ignored, so an id that matches no row updates nothing and raises no error.
            command.Parameters("ID_ETIQUETA").Value = o.IdEtiqueta

            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Update'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Marca los Etiquetas como eliminado
    ''' </summary>
    Public Sub Delete(
    o As EtiquetaBE,
    ByRef connection As OracleConnection
    )

        Try

            Dim sqlSentence As String
            ' The row is kept in the table; only its ELIMINADO column changes to 'Y'.
            sqlSentence = "UPDATE ETIQUETAS " &
                          "SET ELIMINADO='Y' " &
                          "WHERE ID_ETIQUETA = :ID_ETIQUETA"

            Dim command As OracleCommand = connection.CreateCommand()
            command.CommandText = sqlSentence

            command.Parameters.Add(New OracleParameter("ID_ETIQUETA", OracleDbType.Decimal))
            ' IdEtiqueta is the only value read from o. With a single parameter, positional
            ' binding needs no ordering care.
            command.Parameters("ID_ETIQUETA").Value = o.IdEtiqueta

            command.ExecuteNonQuery()

        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.Delete'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Returns one pallet with its location rendered as text, using the caller's open connection.
    ''' </summary>
    Public Function GetByCode(
    ByVal code As String,
    ByRef connection As OracleConnection
    ) As PaletaBE

        Try
            Dim sqlSentence As String
            ' LOCALIZACION depends on TIPO_LOCALIZACION. 'M' gives the dock name and 'Z' gives the
            ' transit zone name. 'U' gives aisle-column-height, with "->depth" appended when depth
            ' is over 1: aisle A1, column 3, height 2, depth 2 gives "A1-3-2->2", while depth 1
            ' gives "A1-3-2". Any other type gives an empty value. Each LEFT JOIN carries the type
            ' test in its ON clause, so it joins only for matching pallets and never drops a
            ' pallet. PASILLOS is reached through UBICACIONES, so it joins only for 'U' pallets.
            sqlSentence = "SELECT PALETAS.ID_PALETA, " &
                          "       PALETAS.CODIGO, " &
                          "       PALETAS.ID_PRODUCTO, " &
                          "       PALETAS.FECHA_CADUCIDAD, " &
                          "       PALETAS.FECHA_FABRICACION, " &
                          "       PALETAS.LOTE, " &
                          "       PALETAS.PESO, " &
                          "       PALETAS.CANTIDAD_INICIAL, " &
                          "       PALETAS.STOCK, " &
                          "       PALETAS.ID_PROPIETARIO, " &
                          "       PALETAS.ID_ALMACEN, " &
                          "       PALETAS.ESTADO, " &
                          "       PALETAS.FECHA_ENTRADA, " &
                          "       PALETAS.ID_TIPO_ORIGEN, " &
                          "       PALETAS.ID_ORIGEN, " &
                          "       PALETAS.TIPO_LOCALIZACION, " &
                          "       PALETAS.ID_LOCALIZACION, " &
                          "       CASE WHEN PALETAS.TIPO_LOCALIZACION = 'M' THEN MUELLES.DENOMINACION " &
                          "            WHEN PALETAS.TIPO_LOCALIZACION = 'Z' THEN ZONAS_TRANSITO.DENOMINACION " &
                          "            WHEN PALETAS.TIPO_LOCALIZACION = 'U' THEN " &
                          "            CASE " &
                          "              WHEN UBICACIONES.PROFUNDIDAD > 1 THEN (PASILLOS.CODIGO || '-' || UBICACIONES.COLUMNA || '-' || UBICACIONES.ALTURA || '->' || UBICACIONES.PROFUNDIDAD) " &
                          "              ELSE (PASILLOS.CODIGO || '-' || UBICACIONES.COLUMNA || '-' || UBICACIONES.ALTURA) " &
                          "              END " &
                          "            ELSE '' " &
                          "       END AS LOCALIZACION " &
                          "FROM PALETAS LEFT JOIN MUELLES ON (PALETAS.TIPO_LOCALIZACION = 'M' AND PALETAS.ID_LOCALIZACION = MUELLES.ID_MUELLE) " &
                          "LEFT JOIN ZONAS_TRANSITO ON (PALETAS.TIPO_LOCALIZACION = 'Z' AND PALETAS.ID_LOCALIZACION = ZONAS_TRANSITO.ID_ZONA) " &
                          "LEFT JOIN UBICACIONES ON (PALETAS.TIPO_LOCALIZACION = 'U' AND PALETAS.ID_LOCALIZACION = UBICACIONES.ID_UBICACION) " &
                          "LEFT JOIN PASILLOS ON UBICACIONES.ID_PASILLO = PASILLOS.ID_PASILLO " &
                          "WHERE PALETAS.ELIMINADO = 'N' " &
                          "AND PALETAS.CODIGO = :CODIGO"

            Dim command As New OracleCommand(sqlSentence, connection)
            command.CommandType = CommandType.Text
            command.BindByName = True

            command.Parameters.Add(New OracleParameter("CODIGO", OracleDbType.NVarchar2))
            ' Because code is a String, both Nothing and "" bind NULL. CODIGO = NULL matches no
            ' row, so the placeholder object below is returned.
            If code = Nothing Then command.Parameters("CODIGO").Value = DBNull.Value Else command.Parameters("CODIGO").Value = code

            ' When no row matches, this all-Nothing PaletaBE is returned instead of Nothing, so
            ' callers cannot test for Nothing to detect a missing pallet.
            Dim obj As PaletaBE = New PaletaBE(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

            Dim reader As OracleDataReader = command.ExecuteReader()
            ' If more than one undeleted pallet shares the code, each row overwrites obj and the
            ' last one read is returned.
            While reader.Read()
                Dim IdPaleta, Codigo, IdProducto, FechaFabricacion, FechaCaducidad, Lote, Peso, CantidadInicial, Stock, IdPropietario, IdAlmacen, Estado, FechaEntrada, IdTipoOrigen, IdOrigen, Origen, TipoLocalizacion, IdLocalizacion, Localizacion As Object

                IdPaleta = reader("ID_PALETA")
                Codigo = reader("CODIGO")
                IdProducto = reader("ID_PRODUCTO")
                FechaFabricacion = reader("FECHA_FABRICACION")
                FechaCaducidad = reader("FECHA_CADUCIDAD")
                Lote = reader("LOTE")
                Peso = reader("PESO")
                CantidadInicial = reader("CANTIDAD_INICIAL")
                Stock = reader("STOCK")
                IdPropietario = reader("ID_PROPIETARIO")
                IdAlmacen = reader("ID_ALMACEN")
                Estado = reader("ESTADO")
                FechaEntrada = reader("FECHA_ENTRADA")
                IdTipoOrigen = reader("ID_TIPO_ORIGEN")
                IdOrigen = reader("ID_ORIGEN")
                ' Origen, Producto and Propietario are not selected by this query and are passed
                ' to PaletaBE as Nothing.
                Origen = Nothing
                TipoLocalizacion = reader("TIPO_LOCALIZACION")
                IdLocalizacion = reader("ID_LOCALIZACION")
                Localizacion = reader("LOCALIZACION")

                Dim Producto As Object = Nothing
                Dim Propietario As Object = Nothing

                obj = New PaletaBE(IdPaleta, Codigo, IdProducto, FechaFabricacion, FechaCaducidad, Lote, Peso, CantidadInicial, Stock, IdPropietario, IdAlmacen, Estado, FechaEntrada, IdTipoOrigen, IdOrigen, Origen, TipoLocalizacion, IdLocalizacion, Localizacion, Producto, Propietario)
            End While
            reader.Close()

            Return obj

        Catch ex As Exception
            ' The exception is written to the debug output and thrown again to the caller.
            Debug.WriteLine("Excepcion en 'EtiquetaDAO.GetListBy'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Function

#End Region

End Class
