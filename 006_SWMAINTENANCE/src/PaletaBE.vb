''' <summary>
''' Represents a pallet record: product, dates, lot, weight, quantities, owner, warehouse, origin
''' and location. All of these are set from nullable data values by one long optional-parameter
''' constructor and then read or changed through plain properties. The related product, owner and
''' origin-type objects are not loaded by the constructor. Callers assign them later, and until they
''' do, ProductoDescriptor, CodigoUm and TipoOrigenDescriptor return empty text. Localizacion and
''' StockDisponible are stored values taken from the constructor, not computed from other fields.
''' Every constructor argument that is Nothing or DBNull.Value leaves its field at the type default.
''' </summary>
Public Class PaletaBE

    ''' <summary>
    ''' Shared, so it is read as PaletaBE.TABLE_NAME without an instance, and an assignment to it is
    ''' seen by every caller.
    ''' </summary>
    Public Shared TABLE_NAME As String = "PALETAS"

    Private _IdPaleta As Integer
    Private _Codigo As String
    Private _IdProducto As Integer
    ''' <summary>
    ''' The three Date fields hold Date.MinValue (1 January 0001) when the constructor gets no
    ''' value, so a missing date reads as that value, not as Nothing.
    ''' </summary>
    Private _FechaFabricacion As Date
    Private _FechaCaducidad As Date
    Private _Lote As String
    ''' <summary>
    ''' Peso and the quantity fields are Double; an Integer or Decimal from a data row is converted
    ''' to Double on assignment in the constructor.
    ''' </summary>
    Private _Peso As Double
    Private _CantidadInicial As Double
    Private _Stock As Double
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _Estado As String
    Private _FechaEntrada As Date
    Private _IdTipoOrigen As Integer
    Private _IdOrigen As Integer
    Private _IdAlbaran As Integer
    Private _TipoLocalizacion As String
    Private _IdLocalizacion As Integer
    Private _CreadoPor As String

    ''' <summary>
    ''' The related objects below are never set by the constructor; they are Nothing until assigned
    ''' through their properties.
    ''' </summary>
    Private _Producto As ProductoBE
    Private _Propietario As PropietarioBE
    Private _TipoOrigen As TipoOrigenBE
    ''' <summary>
    ''' Unlike the objects around it, _Localizacion and _StockDisponible are filled by the
    ''' constructor from its Localizacion and StockDisponible arguments.
    ''' </summary>
    Private _Localizacion As String
    Private _StockDisponible As Double

#Region "Constructores"

    ''' <summary>
    ''' Arguments arrive as Object so raw data-row values, including DBNull.Value, can be passed
    ''' directly. Each non-null value is converted on assignment at run time (Option Strict Off).
    ''' One that cannot convert, such as text in FechaCaducidad that is not a date, throws
    ''' InvalidCastException and aborts construction. Positional callers must follow this parameter
    ''' order, which puts Localizacion and StockDisponible before CreadoPor, not the field order
    ''' above.
    ''' </summary>
    Public Sub New(Optional ByRef IdPaleta As Object = Nothing _
                   , Optional ByRef Codigo As Object = Nothing _
                   , Optional ByRef IdProducto As Object = Nothing _
                   , Optional ByRef FechaFabricacion As Object = Nothing _
                   , Optional ByRef FechaCaducidad As Object = Nothing _
                   , Optional ByRef Lote As Object = Nothing _
                   , Optional ByRef Peso As Object = Nothing _
                   , Optional ByRef CantidadInicial As Object = Nothing _
                   , Optional ByRef Stock As Object = Nothing _
                   , Optional ByRef IdPropietario As Object = Nothing _
                   , Optional ByRef IdAlmacen As Object = Nothing _
                   , Optional ByRef Estado As Object = Nothing _
                   , Optional ByRef FechaEntrada As Object = Nothing _
                   , Optional ByRef IdTipoOrigen As Object = Nothing _
                   , Optional ByRef IdOrigen As Object = Nothing _
                   , Optional ByRef IdAlbaran As Object = Nothing _
                   , Optional ByRef TipoLocalizacion As Object = Nothing _
                   , Optional ByRef IdLocalizacion As Object = Nothing _
                   , Optional ByRef Localizacion As Object = Nothing _
                   , Optional ByRef StockDisponible As Object = Nothing _
                   , Optional ByRef CreadoPor As Object = Nothing)

        ' Each pair of checks skips both Nothing (argument omitted) and DBNull.Value (null
        ' column). For example, IdPaleta = DBNull.Value leaves _IdPaleta at 0, and Codigo =
        ' Nothing leaves _Codigo as Nothing.
        If IdPaleta IsNot Nothing Then
            If IdPaleta IsNot DBNull.Value Then Me._IdPaleta = IdPaleta
        End If
        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then Me._Codigo = Codigo
        End If
        If IdProducto IsNot Nothing Then
            If IdProducto IsNot DBNull.Value Then Me._IdProducto = IdProducto
        End If
        If FechaFabricacion IsNot Nothing Then
            ' String dates convert using the current culture, so the same text can give different
            ' dates on machines with different regional settings.
            If FechaFabricacion IsNot DBNull.Value Then Me._FechaFabricacion = FechaFabricacion
        End If
        If FechaCaducidad IsNot Nothing Then
            If FechaCaducidad IsNot DBNull.Value Then Me._FechaCaducidad = FechaCaducidad
        End If
        If Lote IsNot Nothing Then
            If Lote IsNot DBNull.Value Then Me._Lote = Lote
        End If
        If Peso IsNot Nothing Then
            If Peso IsNot DBNull.Value Then Me._Peso = Peso
        End If
        If CantidadInicial IsNot Nothing Then
            If CantidadInicial IsNot DBNull.Value Then Me._CantidadInicial = CantidadInicial
        End If
        If Stock IsNot Nothing Then
            If Stock IsNot DBNull.Value Then Me._Stock = Stock
        End If
        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then Me._IdPropietario = IdPropietario
        End If
        If IdAlmacen IsNot Nothing Then
            ' Integer fields round like CInt when given a fractional value: IdAlmacen = 7.5 stores
            ' 8, while 6.5 stores 6.
            If IdAlmacen IsNot DBNull.Value Then Me._IdAlmacen = IdAlmacen
        End If
        If Estado IsNot Nothing Then
            If Estado IsNot DBNull.Value Then Me._Estado = Estado
        End If
        If FechaEntrada IsNot Nothing Then
            If FechaEntrada IsNot DBNull.Value Then Me._FechaEntrada = FechaEntrada
        End If
        If IdTipoOrigen IsNot Nothing Then
            If IdTipoOrigen IsNot DBNull.Value Then Me._IdTipoOrigen = IdTipoOrigen
        End If
        If IdOrigen IsNot Nothing Then
            If IdOrigen IsNot DBNull.Value Then Me._IdOrigen = IdOrigen
        End If
        If IdAlbaran IsNot Nothing Then
            If IdAlbaran IsNot DBNull.Value Then Me._IdAlbaran = IdAlbaran
        End If
        If TipoLocalizacion IsNot Nothing Then
            If TipoLocalizacion IsNot DBNull.Value Then Me._TipoLocalizacion = TipoLocalizacion
        End If
        If IdLocalizacion IsNot Nothing Then
            If IdLocalizacion IsNot DBNull.Value Then Me._IdLocalizacion = IdLocalizacion
        End If
        If Localizacion IsNot Nothing Then
            If Localizacion IsNot DBNull.Value Then Me._Localizacion = Localizacion
        End If
        If StockDisponible IsNot Nothing Then
            ' StockDisponible is stored exactly as passed and is not checked against Stock, so the
            ' two values can differ in any direction.
            If StockDisponible IsNot DBNull.Value Then Me._StockDisponible = StockDisponible
        End If
        If CreadoPor IsNot Nothing Then
            If CreadoPor IsNot DBNull.Value Then Me._CreadoPor = CreadoPor
        End If

    End Sub

#End Region

#Region "Public"

#Region "Propiedades"

    Public Property IdPaleta() As Integer
        Get
            Return _IdPaleta
        End Get
        Set(value As Integer)
            _IdPaleta = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property
    Public Property IdProducto() As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property
    Public Property FechaFabricacion() As Date
        Get
            Return _FechaFabricacion
        End Get
        Set(value As Date)
            _FechaFabricacion = value
        End Set
    End Property
    Public Property FechaCaducidad() As Date
        Get
            Return _FechaCaducidad
        End Get
        Set(value As Date)
            _FechaCaducidad = value
        End Set
    End Property
    Public Property Lote() As String
        Get
            Return _Lote
        End Get
        Set(value As String)
            _Lote = value
        End Set
    End Property
    Public Property Peso() As Double
        Get
            Return _Peso
        End Get
        Set(value As Double)
            _Peso = value
        End Set
    End Property
    Public Property CantidadInicial() As Double
        Get
            Return _CantidadInicial
        End Get
        Set(value As Double)
            _CantidadInicial = value
        End Set
    End Property
    Public Property Stock() As Double
        Get
            Return _Stock
        End Get
        Set(value As Double)
            _Stock = value
        End Set
    End Property
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property
    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property
    Public Property FechaEntrada() As Date
        Get
            Return _FechaEntrada
        End Get
        Set(value As Date)
            _FechaEntrada = value
        End Set
    End Property
    Public Property IdTipoOrigen() As Integer
        Get
            Return _IdTipoOrigen
        End Get
        Set(value As Integer)
            _IdTipoOrigen = value
        End Set
    End Property
    Public Property IdOrigen() As Integer
        Get
            Return _IdOrigen
        End Get
        Set(value As Integer)
            _IdOrigen = value
        End Set
    End Property
    Public Property IdAlbaran() As Integer
        Get
            Return _IdAlbaran
        End Get
        Set(value As Integer)
            _IdAlbaran = value
        End Set
    End Property
    Public Property TipoLocalizacion() As String
        Get
            Return _TipoLocalizacion
        End Get
        Set(value As String)
            _TipoLocalizacion = value
        End Set
    End Property
    Public Property IdLocalizacion() As Integer
        Get
            Return _IdLocalizacion
        End Get
        Set(value As Integer)
            _IdLocalizacion = value
        End Set
    End Property

    Public Property CreadoPor() As String
        Get
            Return _CreadoPor
        End Get
        Set(value As String)
            _CreadoPor = value
        End Set
    End Property

    ''' <summary>
    ''' Setting Producto does not update IdProducto, nor the reverse; keeping them consistent is
    ''' left to whoever assigns them.
    ''' </summary>
    Public Property Producto() As ProductoBE
        Get
            Return _Producto
        End Get
        Set(value As ProductoBE)
            _Producto = value
        End Set
    End Property
    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

    ''' <summary>
    ''' Returns empty text when no product is attached; otherwise it returns the product's
    ''' Descriptor, which may itself be Nothing.
    ''' </summary>
    Public ReadOnly Property ProductoDescriptor() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Descriptor
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Needs both the product and its UmManejo object: if either is Nothing the result is
    ''' String.Empty, so a product without UmManejo still gives empty text.
    ''' </summary>
    Public ReadOnly Property CodigoUm() As String
        Get
            If _Producto IsNot Nothing Then
                If _Producto.UmManejo IsNot Nothing Then
                    Return _Producto.UmManejo.Codigo
                End If
            End If
            Return String.Empty
        End Get
    End Property


    Public Property TipoOrigen() As TipoOrigenBE
        Get
            Return _TipoOrigen
        End Get
        Set(value As TipoOrigenBE)
            _TipoOrigen = value
        End Set
    End Property

    ''' <summary>
    ''' Same fallback as ProductoDescriptor, but read from the attached origin type; _IdTipoOrigen
    ''' alone does not produce any text.
    ''' </summary>
    Public ReadOnly Property TipoOrigenDescriptor() As String
        Get
            If _TipoOrigen IsNot Nothing Then
                Return _TipoOrigen.Descriptor
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Holds text passed in by the constructor or a caller; it is not built from TipoLocalizacion
    ''' or IdLocalizacion here.
    ''' </summary>
    Public Property Localizacion As String
        Get
            Return _Localizacion
        End Get
        Set(value As String)
            _Localizacion = value
        End Set
    End Property

    Public Property StockDisponible() As Double
        Get
            Return _StockDisponible
        End Get
        Set(value As Double)
            _StockDisponible = value
        End Set
    End Property

#End Region

#End Region

End Class
