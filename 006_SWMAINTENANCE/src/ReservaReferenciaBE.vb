''' <summary>
''' Holds a reservation row made against a product instead of a pallet: IdReserva, IdDetallePedido,
''' IdProducto, a whole-number Cantidad and an Estado, plus a ProductoBE assigned after
''' construction. The constructor reads its optional ByRef Object arguments without writing back to
''' them. It copies each one only when it is neither Nothing nor DBNull.Value, converting it at run
''' time, so null columns leave 0 or Nothing. ProductoReferencia and ProductoDescriptor read through
''' Producto and return an empty string while it is Nothing. Producto is not kept in step with
''' IdProducto.
''' </summary>
Public Class ReservaReferenciaBE
    Private _Cantidad As Integer
    Private _Estado As String
    Private _IdDetallePedido As Integer
    Private _IdReserva As Integer
    Private _IdProducto As Integer
    Public Sub New(Optional ByRef IdReserva = Nothing, Optional ByRef IdDetallePedido = Nothing, Optional ByRef IdProducto = Nothing, Optional ByRef Cantidad = Nothing, Optional ByRef Estado = Nothing)
        If IdReserva IsNot Nothing Then If IdReserva IsNot DBNull.Value Then _IdReserva = IdReserva
        If IdDetallePedido IsNot Nothing Then If IdDetallePedido IsNot DBNull.Value Then _IdDetallePedido = IdDetallePedido
        If IdProducto IsNot Nothing Then If IdProducto IsNot DBNull.Value Then _IdProducto = IdProducto
        If Cantidad IsNot Nothing Then If Cantidad IsNot DBNull.Value Then _Cantidad = Cantidad
        If Estado IsNot Nothing Then If Estado IsNot DBNull.Value Then _Estado = Estado
    End Sub
    Public Property IdReserva As Integer
        Get
            Return _IdReserva
        End Get
        Set(ByVal value As Integer)
            _IdReserva = value
        End Set
    End Property
    Public Property IdDetallePedido As Integer
        Get
            Return _IdDetallePedido
        End Get
        Set(ByVal value As Integer)
            _IdDetallePedido = value
        End Set
    End Property
    Public Property IdProducto As Integer
        Get
            Return _IdProducto
        End Get
        Set(ByVal value As Integer)
            _IdProducto = value
        End Set
    End Property
    Public Property Cantidad As Integer
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Integer)
            _Cantidad = value
        End Set
    End Property
    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property
    Private _Producto As ProductoBE
    Public Property Producto As ProductoBE
        Get
            Return _Producto
        End Get

        Set(ByVal value As ProductoBE)
            _Producto = value
        End Set
    End Property
    Public ReadOnly Property ProductoReferencia As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Referencia
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property ProductoDescriptor As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Descriptor
            Else
                Return ""
            End If
        End Get
    End Property
End Class
