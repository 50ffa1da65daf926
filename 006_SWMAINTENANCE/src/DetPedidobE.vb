''' <summary>
''' Holds one line of an order: product, unit, ordered, reserved and dispatched quantities, and a
''' pallet count. The constructor takes raw Object values and skips Nothing and DBNull.Value, so
''' missing columns leave zeros. CantDespachada and Etiquetas have no setters, so the constructor is
''' their only source. The Producto and Um objects are assigned separately, and the descriptor
''' properties forward their fields, returning "" when the object is missing.
''' </summary>
Public Class DetPedidoBE

    Private _IdDetalle As Integer
    Private _IdPedido As Integer
    Private _IdProducto As Integer
    Private _CantPedida As Double
    Private _IdUm As Integer
    Private _CantDespachada As Double
    Private _CantReservada As Double
    Private _Paletas As Integer
    Private _Producto As ProductoBE
    Private _Um As UnidadMedidaBE

    ''' <summary>
    ''' Arguments are applied in their own order, not the parameter order, but each one writes only
    ''' its own field, so the order has no effect. The value passed as Etiquetas is stored in
    ''' _Paletas and read back through the read-only Etiquetas property.
    ''' </summary>
    Public Sub New(Optional ByVal IdDetalle As Object = Nothing, Optional ByVal IdPedido As Object = Nothing, Optional ByVal IdProducto As Object = Nothing, Optional ByVal CantPedida As Object = Nothing, Optional ByVal IdUm As Object = Nothing, Optional ByVal CantDespachada As Object = Nothing, Optional ByVal CantReservada As Object = Nothing, Optional ByVal Etiquetas As Object = Nothing)
        If (IdDetalle IsNot Nothing) Then
            If (IdDetalle IsNot DBNull.Value) Then
                _IdDetalle = CType(IdDetalle, Integer)
            End If
        End If
        If (IdPedido IsNot Nothing) Then
            If (IdPedido IsNot DBNull.Value) Then
                _IdPedido = CType(IdPedido, Integer)
            End If
        End If
        If (IdProducto IsNot Nothing) Then
            If (IdProducto IsNot DBNull.Value) Then
                _IdProducto = CType(IdProducto, Integer)
            End If
        End If
        If (CantPedida IsNot Nothing) Then
            If (CantPedida IsNot DBNull.Value) Then
                _CantPedida = CType(CantPedida, Double)
            End If
        End If
        ' This constructor is the only place the dispatched quantity can be set, because the
        ' property is read-only.
        If (CantDespachada IsNot Nothing) Then
            If (CantDespachada IsNot DBNull.Value) Then
                _CantDespachada = CType(CantDespachada, Double)
            End If
        End If
        If (CantReservada IsNot Nothing) Then
            If (CantReservada IsNot DBNull.Value) Then
                _CantReservada = CType(CantReservada, Double)
            End If
        End If
        If (IdUm IsNot Nothing) Then
            If (IdUm IsNot DBNull.Value) Then
                _IdUm = CType(IdUm, Integer)
            End If
        End If
        ' A count of Etiquetas converts with CType to Integer; a non-integral Double is rounded by
        ' VB conversion rules rather than truncated.
        If (Etiquetas IsNot Nothing) Then
            If (Etiquetas IsNot DBNull.Value) Then
                _Paletas = CType(Etiquetas, Integer)
            End If
        End If
    End Sub

    Public Property IdDetalle As Integer
        Set(value As Integer)
            _IdDetalle = value
        End Set
        Get
            Return _IdDetalle
        End Get
    End Property

    Public Property IdPedido As Integer
        Set(value As Integer)
            _IdPedido = value
        End Set
        Get
            Return _IdPedido
        End Get
    End Property

    Public Property IdProducto As Integer
        Set(value As Integer)
            _IdProducto = value
        End Set
        Get
            Return _IdProducto
        End Get
    End Property

    Public Property CantPedida As Double
        Set(value As Double)
            _CantPedida = value
        End Set
        Get
            Return _CantPedida
        End Get
    End Property

    ''' <summary>
    ''' Read-only; changing the dispatched quantity means building a new instance with the new
    ''' value.
    ''' </summary>
    Public ReadOnly Property CantDespachada As Double
        Get
            Return _CantDespachada
        End Get
    End Property

    Public Property CantReservada As Double
        Set(value As Double)
            _CantReservada = value
        End Set
        Get
            Return _CantReservada
        End Get
    End Property

    ''' <summary>
    ''' Returns the count passed to the constructor as Etiquetas, kept in _Paletas.
    ''' </summary>
    Public ReadOnly Property Etiquetas As Integer
        Get
            Return _Paletas
        End Get
    End Property

    Public Property IdUm As Integer
        Set(value As Integer)
            _IdUm = value
        End Set
        Get
            Return _IdUm
        End Get
    End Property

    ''' <summary>
    ''' Not linked to IdProducto; setting one does not load or change the other.
    ''' </summary>
    Public Property Producto As ProductoBE
        Set(value As ProductoBE)
            _Producto = value
        End Set
        Get
            Return _Producto
        End Get
    End Property

    Public Property Um As UnidadMedidaBE
        Set(value As UnidadMedidaBE)
            _Um = value
        End Set
        Get
            Return _Um
        End Get
    End Property

    Public ReadOnly Property ReferenciaProducto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Referencia
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionProducto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Ean13Producto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Ean13
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property TipoProductoDescriptor As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.TipoProductoDescriptor
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Embalaje is passed through CStr, so it comes out as text whatever its type on the product.
    ''' </summary>
    Public ReadOnly Property EmbalajeProducto() As String
        Get
            If _Producto IsNot Nothing Then
                Return CStr(_Producto.Embalaje)
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads the code from the Um object, not from IdUm, so it returns "" until Um is assigned,
    ''' even when IdUm is set.
    ''' </summary>
    Public ReadOnly Property CodigoUm() As String
        Get
            If _Um IsNot Nothing Then
                Return _Um.Codigo
            Else
                Return ""
            End If
        End Get
    End Property

End Class
