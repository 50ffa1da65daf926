''' <summary>
''' Holds one line of a picking order: pallet and order-detail ids, a quantity plus prepared and
''' dispatched quantities, an order value, state, deleted flag, process date, and the pallet
''' movement and location ids it is tied to. All properties are public auto-properties, so callers
''' can also set them after construction. The constructor converts each optional Object argument
''' with CDec, CStr or CDate and skips any that is Nothing or DBNull.Value. Skipped numeric
''' properties stay at 0, strings at Nothing and the date at Date's default.
''' </summary>
Public Class DetOrdenesPickingBE
    Public Property ID_DET_ORDEN_PICKING As Decimal
    Public Property ID_ORDEN_PICKING As Decimal
    Public Property ID_PALETA As Decimal
    Public Property CANTIDAD As Decimal
    Public Property ORDEN As Decimal
    Public Property ESTADO As String
    Public Property ID_DET_PEDIDO As Decimal
    Public Property ELIMINADO As String
    Public Property CANTIDAD_PREPARADA As Decimal
    Public Property FECHA_PROCESO As Date
    Public Property ID_PDP As Decimal
    Public Property CANTIDAD_DESPACHADA As Decimal

    Public Property ID_MOVIMIENTO_PALETA As Decimal
    Public Property ID_UBICACION As Decimal


    Sub New(
            Optional ID_DET_ORDEN_PICKING As Object = Nothing,
            Optional ID_ORDEN_PICKING As Object = Nothing,
            Optional ID_PALETA As Object = Nothing,
            Optional CANTIDAD As Object = Nothing,
            Optional ORDEN As Object = Nothing,
            Optional ESTADO As Object = Nothing,
            Optional ID_DET_PEDIDO As Object = Nothing,
            Optional ELIMINADO As Object = Nothing,
            Optional CANTIDAD_PREPARADA As Object = Nothing,
            Optional FECHA_PROCESO As Object = Nothing,
            Optional ID_PDP As Object = Nothing,
            Optional CANTIDAD_DESPACHADA As Object = Nothing,
            Optional ID_MOVIMIENTO_PALETA As Object = Nothing,
            Optional ID_UBICACION As Object = Nothing
            )

        ' These explicit conversions fail loudly: a string such as "abc" raises
        ' InvalidCastException and a number too large for Decimal raises OverflowException. A
        ' numeric string is parsed using the current culture.
        If ID_DET_ORDEN_PICKING IsNot Nothing AndAlso ID_DET_ORDEN_PICKING IsNot DBNull.Value Then Me.ID_DET_ORDEN_PICKING = CDec(ID_DET_ORDEN_PICKING)
        If ID_ORDEN_PICKING IsNot Nothing AndAlso ID_ORDEN_PICKING IsNot DBNull.Value Then Me.ID_ORDEN_PICKING = CDec(ID_ORDEN_PICKING)
        If ESTADO IsNot Nothing AndAlso ESTADO IsNot DBNull.Value Then Me.ESTADO = CStr(ESTADO)
        If ID_PALETA IsNot Nothing AndAlso ID_PALETA IsNot DBNull.Value Then Me.ID_PALETA = CDec(ID_PALETA)
        If CANTIDAD IsNot Nothing AndAlso CANTIDAD IsNot DBNull.Value Then Me.CANTIDAD = CDec(CANTIDAD)
        If ORDEN IsNot Nothing AndAlso ORDEN IsNot DBNull.Value Then Me.ORDEN = CDec(ORDEN)
        If ESTADO IsNot Nothing AndAlso ESTADO IsNot DBNull.Value Then Me.ESTADO = CStr(ESTADO)
        If ID_DET_PEDIDO IsNot Nothing AndAlso ID_DET_PEDIDO IsNot DBNull.Value Then Me.ID_DET_PEDIDO = CDec(ID_DET_PEDIDO)
        If ELIMINADO IsNot Nothing AndAlso ELIMINADO IsNot DBNull.Value Then Me.ELIMINADO = CStr(ELIMINADO)
        If CANTIDAD_PREPARADA IsNot Nothing AndAlso CANTIDAD_PREPARADA IsNot DBNull.Value Then Me.CANTIDAD_PREPARADA = CDec(CANTIDAD_PREPARADA)
        ' Example: FECHA_PROCESO given as DBNull.Value from a row with no process date leaves the
        ' property at Date's default rather than raising an error.
        If FECHA_PROCESO IsNot Nothing AndAlso FECHA_PROCESO IsNot DBNull.Value Then Me.FECHA_PROCESO = CDate(FECHA_PROCESO)
        If ID_PDP IsNot Nothing AndAlso ID_PDP IsNot DBNull.Value Then Me.ID_PDP = CDec(ID_PDP)
        If CANTIDAD_DESPACHADA IsNot Nothing AndAlso CANTIDAD_DESPACHADA IsNot DBNull.Value Then Me.CANTIDAD_DESPACHADA = CDec(CANTIDAD_DESPACHADA)

        If ID_MOVIMIENTO_PALETA IsNot Nothing AndAlso ID_MOVIMIENTO_PALETA IsNot DBNull.Value Then Me.ID_MOVIMIENTO_PALETA = CDec(ID_MOVIMIENTO_PALETA)
        If ID_UBICACION IsNot Nothing AndAlso ID_UBICACION IsNot DBNull.Value Then Me.ID_UBICACION = CDec(ID_UBICACION)
    End Sub


End Class
