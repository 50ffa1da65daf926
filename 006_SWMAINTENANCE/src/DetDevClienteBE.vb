''' <summary>
''' Holds one detail line that links a parent id, an order-line id, two quantities and an optional
''' ProductoBE. The constructor fills the ids and quantities from optional Object arguments,
''' skipping Nothing and DBNull.Value. The product is never set there and must be assigned
''' afterwards through Producto. The four product pass-through properties read from that object and
''' return an empty string while none is attached, so a line can be bound for display before its
''' product is loaded.
''' </summary>
Public Class DetDevClienteBE
    Private _IdDetalle As Int32
    Private _IdDevolucion As Int32
    Private _Producto As ProductoBE
    Private _IdDetPedido As Int32
    Private _Cant As Double
    Private _CantDespachada As Double
    ''' <summary>
    ''' CantDespachada comes before Cant in the parameter list, so positional callers pass the
    ''' dispatched quantity fourth and the other quantity fifth. Numeric values convert to Double;
    ''' for example, an Integer 3 becomes 3.0.
    ''' </summary>
    Sub New(Optional IdDetalle As Object = Nothing, Optional IdDevolucion As Object = Nothing, Optional IdDetPedido As Object = Nothing, Optional CantDespachada As Object = Nothing, Optional Cant As Object = Nothing)
        If Not IdDetalle Is Nothing Then
            If Not IdDetalle Is DBNull.Value Then
                _IdDetalle = IdDetalle
            End If
        End If
        If Not IdDevolucion Is Nothing Then
            If Not IdDevolucion Is DBNull.Value Then
                _IdDevolucion = IdDevolucion
            End If
        End If
        If Not IdDetPedido Is Nothing Then
            If Not IdDetPedido Is DBNull.Value Then
                _IdDetPedido = IdDetPedido
            End If
        End If
        If Not CantDespachada Is Nothing Then
            If Not CantDespachada Is DBNull.Value Then
                _CantDespachada = CantDespachada
            End If
        End If
        If Not Cant Is Nothing Then
            If Not Cant Is DBNull.Value Then
                _Cant = Cant
            End If
        End If

    End Sub
    Property IdDetalle As Int32
        Get
            Return _IdDetalle
        End Get
        Set(value As Int32)
            _IdDetalle = value
        End Set
    End Property
    ''' <summary>
    ''' There is no setter, so the constructor is the only place this value can be set. A skipped or
    ''' null argument leaves it at 0.
    ''' </summary>
    ReadOnly Property CantDespachada As Double
        Get
            Return _CantDespachada
        End Get
    End Property
    Property IdDevolucion As Int32
        Get
            Return _IdDevolucion
        End Get
        Set(value As Int32)
            _IdDevolucion = value
        End Set
    End Property
    Property IdDetPedido As Int32
        Get
            Return _IdDetPedido
        End Get
        Set(value As Int32)
            _IdDetPedido = value
        End Set
    End Property

    Property Cant As Double
        Get
            Return _Cant
        End Get
        Set(value As Double)
            _Cant = value
        End Set
    End Property

    Property Producto As ProductoBE
        Get
            Return _Producto
        End Get
        Set(value As ProductoBE)
            _Producto = value
        End Set
    End Property


    ''' <summary>
    ''' Returns "" rather than Nothing when no product is attached, so callers can concatenate or
    ''' bind the result without a null check. The three properties below follow the same rule.
    ''' </summary>
    Public ReadOnly Property ReferenciaProducto As String
        Get
            If _Producto IsNot Nothing Then Return _Producto.Referencia
            Return ""
        End Get
    End Property

    Public ReadOnly Property DescripcionProducto As String
        Get
            If _Producto IsNot Nothing Then Return _Producto.Descripcion
            Return ""
        End Get
    End Property

    Public ReadOnly Property Ean13Producto As String
        Get
            If _Producto IsNot Nothing Then Return _Producto.Ean13
            Return ""
        End Get
    End Property

    Public ReadOnly Property TipoProductoDescriptor As String
        Get
            If _Producto IsNot Nothing Then Return _Producto.TipoProductoDescriptor
            Return ""
        End Get
    End Property
End Class
