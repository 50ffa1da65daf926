''' <summary>
''' Holds one detail line with requested, received and per-trip quantities, a count passed in as
''' Etiquetas, and ids for its product and unit of measure. The constructor converts each optional
''' Object argument into its field, skipping Nothing and DBNull.Value. The Producto and Um objects
''' are not built there and must be assigned afterwards. The read-only pass-through properties
''' expose product and unit values, returning "" or 0 until those objects are attached.
''' </summary>
Public Class DetPedidoEntradaBE
    Private _IdDetalle As Int32
    Private _IdPedidoEntrada As Int32
    Private _IdProducto As Integer
    Private _CantSolicitada As Double
    Private _IdUm As Int32
    Private _CantRecibida As Double
    Private _CantViaje As Double
    Private _Paletas As Int32
    Private _Producto As ProductoBE
    Private _Um As unidadmedidaBE


    ''' <summary>
    ''' After the first four arguments, the order is IdUm, CantViaje, CantRecibida, Etiquetas. This
    ''' differs from the field order, so positional callers must match this signature.
    ''' </summary>
    Sub New(Optional IdDetalle As Object = Nothing, Optional IdPedidoEntrada As Object = Nothing, Optional IdProducto As Object = Nothing, Optional CantSolicitada As Object = Nothing, Optional IdUm As Object = Nothing, Optional CantViaje As Object = Nothing, Optional CantRecibida As Object = Nothing, Optional Etiquetas As Object = Nothing)
        If Not IdDetalle Is Nothing Then
            If Not IdDetalle Is DBNull.Value Then
                _IdDetalle = IdDetalle
            End If
        End If
        If Not IdPedidoEntrada Is Nothing Then
            If Not IdPedidoEntrada Is DBNull.Value Then
                _IdPedidoEntrada = IdPedidoEntrada
            End If
        End If
        If Not IdProducto Is Nothing Then
            If Not IdProducto Is DBNull.Value Then
                _IdProducto = IdProducto
            End If
        End If
        If Not CantSolicitada Is Nothing Then
            If Not CantSolicitada Is DBNull.Value Then
                _CantSolicitada = CantSolicitada
            End If
        End If
        If Not CantViaje Is Nothing Then
            If Not CantViaje Is DBNull.Value Then
                _CantViaje = CantViaje
            End If
        End If
        If Not CantRecibida Is Nothing Then
            If Not CantRecibida Is DBNull.Value Then
                _CantRecibida = CantRecibida
            End If
        End If
        If Not IdUm Is Nothing Then
            If Not IdUm Is DBNull.Value Then
                _IdUm = IdUm
            End If
        End If
        ' The Etiquetas argument is stored in _Paletas and read back only through the Etiquetas
        ' property. A fractional value is rounded when converted to Int32, using banker's
        ' rounding; for example, 2.5 becomes 2 and 3.5 becomes 4.
        If Not Etiquetas Is Nothing Then
            If Not Etiquetas Is DBNull.Value Then
                _Paletas = Etiquetas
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

    Property IdPedidoEntrada As Int32
        Get
            Return _IdPedidoEntrada
        End Get
        Set(value As Int32)
            _IdPedidoEntrada = value
        End Set
    End Property

    ''' <summary>
    ''' IdProducto is kept apart from the Producto object and is not updated when Producto is
    ''' assigned, so the two can differ.
    ''' </summary>
    Property IdProducto As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property

    Property CantSolicitada As Double
        Get
            Return _CantSolicitada
        End Get
        Set(value As Double)
            _CantSolicitada = value
        End Set
    End Property

    ''' <summary>
    ''' CantViaje, CantRecibida and Etiquetas have no setters, so they can only be set through the
    ''' constructor.
    ''' </summary>
    ReadOnly Property CantViaje As Double
        Get
            Return _CantViaje
        End Get
    End Property


    ReadOnly Property CantRecibida As Double
        Get
            Return _CantRecibida
        End Get
    End Property

    ReadOnly Property Etiquetas As Int32
        Get
            Return _Paletas
        End Get
    End Property

    Property IdUm As Int32
        Get
            Return _IdUm
        End Get
        Set(value As Int32)
            _IdUm = value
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

    Property Um As UnidadMedidaBE
        Get
            Return _Um
        End Get
        Set(value As UnidadMedidaBE)
            _Um = value
        End Set
    End Property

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

    ''' <summary>
    ''' Returns 0 instead of failing when no product is attached, so arithmetic on it works for a
    ''' line whose product has not been loaded.
    ''' </summary>
    Public ReadOnly Property Embalaje As Double
        Get
            If _Producto IsNot Nothing Then Return _Producto.Embalaje
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Reads the code from the attached unit object, not from IdUm. It stays "" until Um is set,
    ''' even when IdUm is non-zero.
    ''' </summary>
    Public ReadOnly Property CodigoUm As String
        Get
            If _Um IsNot Nothing Then Return _Um.Codigo
            Return ""
        End Get
    End Property
End Class
