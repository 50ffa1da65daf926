''' <summary>
''' One pallet movement: a quantity in unit IdUm moved from an origin (code, id, pallet) to a
''' destination (code, id, pallet), with a movement type, albaran, reference and document text. Null
''' ids become 0, so a 0 in IdAlbaran or IdReferencia means either a null column or a stored zero.
''' </summary>
Public Class MovimientosPaletaBE
    ''' <summary>
    ''' Every field starts at its type default (0, Date.MinValue or Nothing). Only the constructor
    ''' filters out Nothing and DBNull. After construction the properties read and write these
    ''' fields directly, with no checks.
    ''' </summary>
    Private _IdMovimientoPaleta As Integer
    ''' <summary>
    ''' _IdPropietario, _IdAlmacen and _IdPaleta are plain numbers here. The class does not check
    ''' that the pallet belongs to that owner or warehouse.
    ''' </summary>
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _IdPaleta As Integer
    Private _FechaMovimiento As Date
    Private _Cantidad As Double
    Private _IdUm As Integer
    Private _CodigoOrigen As String
    Private _IdOrigen As Integer
    Private _IdPaletaOrigen As Integer
    Private _CodigoDestino As String
    Private _IdDestino As Integer
    Private _IdPaletaDestino As Integer
    Private _IdTipoMovimiento As Integer
    Private _IdAlbaran As Integer
    Private _IdReferencia As Integer
    Private _Documento As String
    ''' <summary>
    ''' Untyped parameters are Object and are converted on assignment, so a wrong kind throws
    ''' InvalidCastException here. Nothing and DBNull are skipped alike and leave 0, Nothing or
    ''' Date.MinValue.
    ''' </summary>
    Public Sub New(Optional ByVal IdMovimientoPaleta = Nothing, Optional ByVal IdPropietario = Nothing, Optional ByVal IdAlmacen = Nothing, Optional ByVal IdPaleta = Nothing, Optional ByVal FechaMovimiento = Nothing, Optional ByVal Cantidad = Nothing, Optional ByVal IdUm = Nothing, Optional ByVal CodigoOrigen = Nothing, Optional ByVal IdOrigen = Nothing, Optional ByVal IdPaletaOrigen = Nothing, Optional ByVal CodigoDestino = Nothing, Optional ByVal IdDestino = Nothing, Optional ByVal IdPaletaDestino = Nothing, Optional ByVal IdTipoMovimiento = Nothing, Optional ByVal IdAlbaran = Nothing, Optional ByVal IdReferencia = Nothing, Optional ByVal Documento = Nothing)
        ' Each argument passes two checks. Nothing covers an omitted optional argument, and
        ' DBNull.Value covers a null database column. The order of the two checks does not matter,
        ' because Is only compares references and never throws.
        If Not (IdMovimientoPaleta Is Nothing) Then
            If Not (IdMovimientoPaleta Is DBNull.Value) Then
                ' Assignment from Object uses late-bound conversion. Numeric text such as "42" is
                ' parsed to 42 rather than rejected, and a Boolean True becomes -1.
                _IdMovimientoPaleta = IdMovimientoPaleta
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
        If Not (IdPaleta Is Nothing) Then
            If Not (IdPaleta Is DBNull.Value) Then
                _IdPaleta = IdPaleta
            End If
        End If
        If Not (FechaMovimiento Is Nothing) Then
            If Not (FechaMovimiento Is DBNull.Value) Then
                ' A null movement date leaves Date.MinValue, which sorts before every real date.
                _FechaMovimiento = FechaMovimiento
            End If
        End If
        If Not (Cantidad Is Nothing) Then
            If Not (Cantidad Is DBNull.Value) Then
                ' Cantidad is Double, so a Decimal quantity is held as the nearest binary value.
                ' Summing many movements can differ in the last digits from a database total.
                _Cantidad = Cantidad
            End If
        End If
        ' IdUm is stored apart from Cantidad. Nothing here requires a unit when a quantity is
        ' given, so Cantidad 5 with IdUm 0 is accepted.
        If Not (IdUm Is Nothing) Then
            If Not (IdUm Is DBNull.Value) Then
                _IdUm = IdUm
            End If
        End If
        ' String fields take any argument: a number 7 becomes "7" instead of throwing. The Integer
        ' fields, by contrast, reject non-numeric text.
        If Not (CodigoOrigen Is Nothing) Then
            If Not (CodigoOrigen Is DBNull.Value) Then
                _CodigoOrigen = CodigoOrigen
            End If
        End If
        If Not (IdOrigen Is Nothing) Then
            If Not (IdOrigen Is DBNull.Value) Then
                ' Integer ids round fractional input to even: 2.5 becomes 2 and 3.5 becomes 4.
                ' Values above 2147483647 throw OverflowException.
                _IdOrigen = IdOrigen
            End If
        End If
        If Not (IdPaletaOrigen Is Nothing) Then
            If Not (IdPaletaOrigen Is DBNull.Value) Then
                ' IdPaletaOrigen and IdPaletaDestino are separate from IdPaleta. Nothing here
                ' keeps them in step.
                _IdPaletaOrigen = IdPaletaOrigen
            End If
        End If
        ' CodigoDestino and IdDestino mirror CodigoOrigen and IdOrigen. None of them is checked
        ' against another, so origin and destination may be identical.
        If Not (CodigoDestino Is Nothing) Then
            If Not (CodigoDestino Is DBNull.Value) Then
                _CodigoDestino = CodigoDestino
            End If
        End If
        If Not (IdDestino Is Nothing) Then
            If Not (IdDestino Is DBNull.Value) Then
                _IdDestino = IdDestino
            End If
        End If
        If Not (IdPaletaDestino Is Nothing) Then
            If Not (IdPaletaDestino Is DBNull.Value) Then
                _IdPaletaDestino = IdPaletaDestino
            End If
        End If
        ' IdTipoMovimiento is stored as given. No list of allowed movement types is consulted, and
        ' the origin and destination fields are not checked against the type.
        If Not (IdTipoMovimiento Is Nothing) Then
            If Not (IdTipoMovimiento Is DBNull.Value) Then
                _IdTipoMovimiento = IdTipoMovimiento
            End If
        End If
        If Not (IdAlbaran Is Nothing) Then
            If Not (IdAlbaran Is DBNull.Value) Then
                _IdAlbaran = IdAlbaran
            End If
        End If
        If Not (IdReferencia Is Nothing) Then
            If Not (IdReferencia Is DBNull.Value) Then
                _IdReferencia = IdReferencia
            End If
        End If
        If Not (Documento Is Nothing) Then
            If Not (Documento Is DBNull.Value) Then
                ' A null document leaves Nothing, not "", so string operations on Documento must
                ' allow for Nothing.
                _Documento = Documento
            End If
        End If

    End Sub

    ''' <summary>
    ''' Property setters take typed values, so DBNull cannot reach a field after construction.
    ''' Setting 0 leaves the same state that a null column left when the object was built.
    ''' </summary>
    Public Property IdMovimientoPaleta() As Integer
        Get
            Return _IdMovimientoPaleta
        End Get
        Set(ByVal value As Integer)
            _IdMovimientoPaleta = value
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
    Public Property IdPaleta() As Integer
        Get
            Return _IdPaleta
        End Get
        Set(ByVal value As Integer)
            _IdPaleta = value
        End Set
    End Property
    ''' <summary>
    ''' Setting FechaMovimiento keeps whatever time part the Date carries. Nothing here truncates it
    ''' to a day, so two movements on the same day can compare as different.
    ''' </summary>
    Public Property FechaMovimiento() As Date
        Get
            Return _FechaMovimiento
        End Get
        Set(ByVal value As Date)
            _FechaMovimiento = value
        End Set
    End Property
    ''' <summary>
    ''' Cantidad accepts any Double without a range check, including negative values, zero and NaN.
    ''' A NaN quantity makes any sum that includes it NaN as well.
    ''' </summary>
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property
    Public Property IdUm() As Integer
        Get
            Return _IdUm
        End Get
        Set(ByVal value As Integer)
            _IdUm = value
        End Set
    End Property
    ''' <summary>
    ''' The string setters accept Nothing, so CodigoOrigen, CodigoDestino and Documento can return
    ''' to Nothing after being set. Callers must treat Nothing and "" as distinct values.
    ''' </summary>
    Public Property CodigoOrigen() As String
        Get
            Return _CodigoOrigen
        End Get
        Set(ByVal value As String)
            _CodigoOrigen = value
        End Set
    End Property
    Public Property IdOrigen() As Integer
        Get
            Return _IdOrigen
        End Get
        Set(ByVal value As Integer)
            _IdOrigen = value
        End Set
    End Property
    Public Property IdPaletaOrigen() As Integer
        Get
            Return _IdPaletaOrigen
        End Get
        Set(ByVal value As Integer)
            _IdPaletaOrigen = value
        End Set
    End Property
    Public Property CodigoDestino() As String
        Get
            Return _CodigoDestino
        End Get
        Set(ByVal value As String)
            _CodigoDestino = value
        End Set
    End Property
    ''' <summary>
    ''' Reassigning IdDestino does not change CodigoDestino or IdPaletaDestino. A caller that moves
    ''' a destination must set all three itself.
    ''' </summary>
    Public Property IdDestino() As Integer
        Get
            Return _IdDestino
        End Get
        Set(ByVal value As Integer)
            _IdDestino = value
        End Set
    End Property
    Public Property IdPaletaDestino() As Integer
        Get
            Return _IdPaletaDestino
        End Get
        Set(ByVal value As Integer)
            _IdPaletaDestino = value
        End Set
    End Property
    ''' <summary>
    ''' Changing IdTipoMovimiento after construction leaves the origin, destination and quantity
    ''' fields untouched.
    ''' </summary>
    Public Property IdTipoMovimiento() As Integer
        Get
            Return _IdTipoMovimiento
        End Get
        Set(ByVal value As Integer)
            _IdTipoMovimiento = value
        End Set
    End Property
    Public Property IdAlbaran() As Integer
        Get
            Return _IdAlbaran
        End Get
        Set(ByVal value As Integer)
            _IdAlbaran = value
        End Set
    End Property
    ''' <summary>
    ''' IdReferencia is independent of IdAlbaran. Setting one never clears or updates the other, so
    ''' both may be non-zero at once.
    ''' </summary>
    Public Property IdReferencia() As Integer
        Get
            Return _IdReferencia
        End Get
        Set(ByVal value As Integer)
            _IdReferencia = value
        End Set
    End Property
    ''' <summary>
    ''' Documento is returned exactly as stored, without trimming or a length limit. Text loaded
    ''' from the database comes back unchanged, including any leading or trailing spaces.
    ''' </summary>
    Public Property Documento() As String
        Get
            Return _Documento
        End Get
        Set(ByVal value As String)
            _Documento = value
        End Set
    End Property
End Class
