''' <summary>
''' Represents one line of a return to a supplier: identifiers, a requested quantity and a
''' dispatched quantity, plus an optional product whose details are exposed through read-only
''' pass-through properties. The constructor fills the numeric fields from raw column values,
''' skipping Nothing and DBNull.Value. The product is never set there and must be assigned
''' afterwards, so until then each product property returns an empty string.
''' </summary>
Public Class DetDevProveedorBE
    Private _IdDetalle As Integer
    Private _IdDevolucion As Integer
    Private _IdDetOc As Integer
    Private _Cant As Double
    Private _CantDespachada As Double
    Private _Producto As ProductoBE

    ''' <summary>
    ''' Parameters are ByVal here, and CantDespachada comes before Cant, so positional callers must
    ''' not swap the two quantities.
    ''' </summary>
    Public Sub New(Optional ByVal IdDetalle As Object = Nothing,
                   Optional ByVal IdDevolucion As Object = Nothing,
                   Optional ByVal IdDetOc As Object = Nothing,
                   Optional ByVal CantDespachada As Object = Nothing,
                   Optional ByVal Cant As Object = Nothing)
        If Not IdDetalle Is Nothing Then If Not IdDetalle Is DBNull.Value Then _IdDetalle = IdDetalle
        If Not IdDevolucion Is Nothing Then If Not IdDevolucion Is DBNull.Value Then _IdDevolucion = IdDevolucion
        If Not IdDetOc Is Nothing Then If Not IdDetOc Is DBNull.Value Then _IdDetOc = IdDetOc
        ' A Decimal 2.5 is converted to Double 2.5; a non-numeric string throws
        ' InvalidCastException.
        If Not CantDespachada Is Nothing Then If Not CantDespachada Is DBNull.Value Then _CantDespachada = CantDespachada
        If Not Cant Is Nothing Then If Not Cant Is DBNull.Value Then _Cant = Cant
    End Sub

    Public Property IdDetalle As Integer
        Get
            Return _IdDetalle
        End Get
        Set(ByVal value As Integer)
            _IdDetalle = value
        End Set
    End Property


    ''' <summary>
    ''' Read-only, so the constructor is the only place this quantity can be set; it stays 0 if that
    ''' argument was Nothing or DBNull.Value.
    ''' </summary>
    Public ReadOnly Property CantDespachada As Double
        Get
            Return _CantDespachada
        End Get
    End Property


    Public Property IdDevolucion As Integer
        Get
            Return _IdDevolucion
        End Get
        Set(ByVal value As Integer)
            _IdDevolucion = value
        End Set
    End Property


    Public Property IdDetOc As Integer
        Get
            Return _IdDetOc
        End Get
        Set(ByVal value As Integer)
            _IdDetOc = value
        End Set
    End Property

    Public Property Cant As Double
        Get
            Return _Cant
        End Get
        Set(ByVal value As Double)
            _Cant = value
        End Set
    End Property


    Public Property Producto As ProductoBE
        Get
            Return _Producto
        End Get
        Set(ByVal value As ProductoBE)
            _Producto = value
        End Set
    End Property
    ''' <summary>
    ''' Reads Producto on every call, so replacing or clearing Producto changes this value at once;
    ''' with no product it returns "" rather than Nothing.
    ''' </summary>
    Public ReadOnly Property ReferenciaProducto As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Referencia
            Else
                Return ""
            End If
        End Get
    End Property


    Public ReadOnly Property DescripcionProducto As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property


    Public ReadOnly Property Ean13Producto As String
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
End Class
