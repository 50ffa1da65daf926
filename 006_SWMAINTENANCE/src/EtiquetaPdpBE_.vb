''' <summary>
''' Holds a record with an id, code, owner and warehouse ids, state, deleted flag and creation user
''' and date, built from optional Object values as they come from a data source. Each value is
''' converted with CDec, CStr or CDate only when it is neither Nothing nor DBNull.Value. Missing
''' columns therefore leave the property at its type's default, and an unconvertible value throws
''' during construction.
''' </summary>
Public Class EtiquetaPdpBE_
    Public Property ID_PDP As Decimal
    Public Property CODIGO As String
    Public Property ID_PROPIETARIO As Decimal
    Public Property ID_ALMACEN As Decimal
    Public Property ESTADO As String
    Public Property ELIMINADO As String
    Public Property CREADO_POR As String
    Public Property FECHA_CREACION As Date

    Sub New(Optional ID_PDP As Object = Nothing, Optional CODIGO As Object = Nothing, Optional ID_PROPIETARIO As Object = Nothing, Optional ID_ALMACEN As Object = Nothing, Optional ESTADO As Object = Nothing, Optional ELIMINADO As Object = Nothing, Optional CREADO_POR As Object = Nothing, Optional FECHA_CREACION As Object = Nothing)
        If ID_PDP IsNot Nothing AndAlso ID_PDP IsNot DBNull.Value Then Me.ID_PDP = CDec(ID_PDP)
        If CODIGO IsNot Nothing AndAlso CODIGO IsNot DBNull.Value Then Me.CODIGO = CStr(CODIGO)
        If ID_PROPIETARIO IsNot Nothing AndAlso ID_PROPIETARIO IsNot DBNull.Value Then Me.ID_PROPIETARIO = CDec(ID_PROPIETARIO)
        If ID_ALMACEN IsNot Nothing AndAlso ID_ALMACEN IsNot DBNull.Value Then Me.ID_ALMACEN = CDec(ID_ALMACEN)
        If ESTADO IsNot Nothing AndAlso ESTADO IsNot DBNull.Value Then Me.ESTADO = CStr(ESTADO)
        If ELIMINADO IsNot Nothing AndAlso ELIMINADO IsNot DBNull.Value Then Me.ELIMINADO = CStr(ELIMINADO)
        If CREADO_POR IsNot Nothing AndAlso CREADO_POR IsNot DBNull.Value Then Me.CREADO_POR = CStr(CREADO_POR)
        If FECHA_CREACION IsNot Nothing AndAlso FECHA_CREACION IsNot DBNull.Value Then Me.FECHA_CREACION = CDate(FECHA_CREACION)
    End Sub
End Class
