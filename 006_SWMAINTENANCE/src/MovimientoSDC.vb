''' <summary>
''' Holds one record of numeric figures keyed by IdPropietario and IdAlmacen: an id, a date kept as
''' text, opening, Ent, Sal and closing quantity and value pairs. The constructor copies each
''' argument that is neither Nothing nor DBNull.Value into its field, so raw data-row values can be
''' passed straight in, and a missing column leaves the type default (0 for numbers, Nothing for the
''' date text). No figure is calculated or checked here. The properties only read and write the
''' fields.
''' </summary>
Public Class MovimientoSDC
    Private _Id As Integer
    ''' <summary>
    ''' _Fecha is text, not a Date. Any date passed to the constructor is converted to a string on
    ''' assignment, and comparisons on this field are string comparisons.
    ''' </summary>
    Private _Fecha As String
    ''' <summary>
    ''' The eight Double fields are stored exactly as given. SaldoFinal and ValorFinal are not
    ''' derived from the opening, Ent and Sal figures, so callers that need them consistent must set
    ''' them together.
    ''' </summary>
    Private _SaldoInicial As Double
    Private _ValorInicial As Double
    Private _EntCantidad As Double
    Private _EntValor As Double
    Private _SalCantidad As Double
    Private _SalValor As Double
    Private _SaldoFinal As Double
    Private _ValorFinal As Double
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    ''' <summary>
    ''' Every parameter is an optional Object so a caller can pass raw data-reader or DataRow
    ''' values. The constructor never assigns to them, so ByRef leaves the caller's variables
    ''' unchanged. Conversion from Object to the field type happens at each assignment at run time,
    ''' so a value that cannot be converted, such as non-numeric text for SaldoInicial, throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByRef Id As Object = Nothing, Optional ByRef Fecha As Object = Nothing, Optional ByRef SaldoInicial As Object = Nothing, Optional ByRef ValorInicial As Object = Nothing, Optional ByRef EntCantidad As Object = Nothing, Optional ByRef EntValor As Object = Nothing, Optional ByRef SalCantidad As Object = Nothing, Optional ByRef SalValor As Object = Nothing, Optional ByRef SaldoFinal As Object = Nothing, Optional ByRef ValorFinal As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing)
        ' Both checks are needed: Nothing covers an omitted argument and DBNull.Value covers a
        ' null database column. Either way _Id keeps 0.
        If Not (Id Is Nothing) Then
            If Not (Id Is DBNull.Value) Then
                ' A fractional number is rounded when stored into the Integer field, e.g. 7.6
                ' becomes 8.
                _Id = Id
            End If
        End If
        If Not (Fecha Is Nothing) Then
            If Not (Fecha Is DBNull.Value) Then
                _Fecha = Fecha
            End If
        End If
        If Not (SaldoInicial Is Nothing) Then
            If Not (SaldoInicial Is DBNull.Value) Then
                _SaldoInicial = SaldoInicial
            End If
        End If
        If Not (ValorInicial Is Nothing) Then
            If Not (ValorInicial Is DBNull.Value) Then
                _ValorInicial = ValorInicial
            End If
        End If
        If Not (EntCantidad Is Nothing) Then
            If Not (EntCantidad Is DBNull.Value) Then
                _EntCantidad = EntCantidad
            End If
        End If
        If Not (EntValor Is Nothing) Then
            If Not (EntValor Is DBNull.Value) Then
                _EntValor = EntValor
            End If
        End If
        If Not (SalCantidad Is Nothing) Then
            If Not (SalCantidad Is DBNull.Value) Then
                _SalCantidad = SalCantidad
            End If
        End If
        If Not (SalValor Is Nothing) Then
            If Not (SalValor Is DBNull.Value) Then
                _SalValor = SalValor
            End If
        End If
        If Not (SaldoFinal Is Nothing) Then
            If Not (SaldoFinal Is DBNull.Value) Then
                _SaldoFinal = SaldoFinal
            End If
        End If
        If Not (ValorFinal Is Nothing) Then
            If Not (ValorFinal Is DBNull.Value) Then
                _ValorFinal = ValorFinal
            End If
        End If
        If Not (IdPropietario Is Nothing) Then
            If Not (IdPropietario Is DBNull.Value) Then
                _IdPropietario = IdPropietario
            End If
        End If
        If Not (IdAlmacen Is Nothing) Then
            If Not (IdAlmacen Is DBNull.Value) Then
                _IdAlmacen = IdAlmacen
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plain accessors with no validation. Setting any property after construction overwrites what
    ''' the constructor stored.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public Property Fecha() As String
        Get
            Return _Fecha
        End Get
        Set(ByVal value As String)
            _Fecha = value
        End Set
    End Property
    Public Property SaldoInicial() As Double
        Get
            Return _SaldoInicial
        End Get
        Set(ByVal value As Double)
            _SaldoInicial = value
        End Set
    End Property
    Public Property ValorInicial() As Double
        Get
            Return _ValorInicial
        End Get
        Set(ByVal value As Double)
            _ValorInicial = value
        End Set
    End Property
    Public Property EntCantidad() As Double
        Get
            Return _EntCantidad
        End Get
        Set(ByVal value As Double)
            _EntCantidad = value
        End Set
    End Property
    Public Property EntValor() As Double
        Get
            Return _EntValor
        End Get
        Set(ByVal value As Double)
            _EntValor = value
        End Set
    End Property
    Public Property SalCantidad() As Double
        Get
            Return _SalCantidad
        End Get
        Set(ByVal value As Double)
            _SalCantidad = value
        End Set
    End Property
    Public Property SalValor() As Double
        Get
            Return _SalValor
        End Get
        Set(ByVal value As Double)
            _SalValor = value
        End Set
    End Property
    Public Property SaldoFinal() As Double
        Get
            Return _SaldoFinal
        End Get
        Set(ByVal value As Double)
            _SaldoFinal = value
        End Set
    End Property
    Public Property ValorFinal() As Double
        Get
            Return _ValorFinal
        End Get
        Set(ByVal value As Double)
            _ValorFinal = value
        End Set
    End Property
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property
    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property
End Class
