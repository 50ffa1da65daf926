''' <summary>
''' Holds one record with IdPropietario, IdAlmacen, IdTransportadora and IdMuelle, Conductor and
''' Vehiculo text, three timestamps and a status. The constructor fills only the scalar fields,
''' copying each argument that is neither Nothing nor DBNull.Value. The related TransportadoraBE and
''' MuelleBE objects are never created here and stay Nothing until their properties are set.
''' DenominacionMuelle and NombreTransportadora read through those objects and fall back to an empty
''' string when they are absent.
''' </summary>
Public Class MovimientoVehiculoBE
    Private _IdMovimientoVehiculo As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _IdTransportadora As Integer
    Private _Conductor As String
    Private _Vehiculo As String
    Private _IdMuelle As Integer
    ''' <summary>
    ''' The three DateTime fields stay DateTime.MinValue when no value is passed. A record without a
    ''' HoraIngreso or HoraSalida therefore shows that value rather than Nothing.
    ''' </summary>
    Private _HoraRegistro As DateTime
    Private _HoraIngreso As DateTime
    Private _HoraSalida As DateTime
    Private _Estado As String
    ''' <summary>
    ''' The object references are independent of _IdTransportadora and _IdMuelle: assigning
    ''' Transportadora or Muelle does not update the ids, and setting an id does not load an object.
    ''' </summary>
    Private _Transportadora As TransportadoraBE
    Private _Muelle As MuelleBE
    ''' <summary>
    ''' Untyped optional parameters are Object, and each is converted to the field type on
    ''' assignment. An argument that cannot be converted, such as non-date text for HoraIngreso,
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByVal IdMovimientoVehiculo = Nothing, Optional ByVal IdPropietario = Nothing, Optional ByVal IdAlmacen = Nothing, Optional ByVal IdTransportadora = Nothing, Optional ByVal Conductor = Nothing, Optional ByVal Vehiculo = Nothing, Optional ByVal IdMuelle = Nothing, Optional ByVal HoraRegistro = Nothing, Optional ByVal HoraIngreso = Nothing, Optional ByVal HoraSalida = Nothing, Optional ByVal Estado = Nothing)
        ' Nothing marks an omitted argument and DBNull.Value a null column. Both leave the field
        ' at its default.
        If Not (IdMovimientoVehiculo Is Nothing) Then
            If Not (IdMovimientoVehiculo Is DBNull.Value) Then
                _IdMovimientoVehiculo = IdMovimientoVehiculo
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
        If Not (IdTransportadora Is Nothing) Then
            If Not (IdTransportadora Is DBNull.Value) Then
                _IdTransportadora = IdTransportadora
            End If
        End If
        If Not (Conductor Is Nothing) Then
            If Not (Conductor Is DBNull.Value) Then
                _Conductor = Conductor
            End If
        End If
        If Not (Vehiculo Is Nothing) Then
            If Not (Vehiculo Is DBNull.Value) Then
                _Vehiculo = Vehiculo
            End If
        End If
        If Not (IdMuelle Is Nothing) Then
            If Not (IdMuelle Is DBNull.Value) Then
                _IdMuelle = IdMuelle
            End If
        End If
        If Not (HoraRegistro Is Nothing) Then
            If Not (HoraRegistro Is DBNull.Value) Then
                _HoraRegistro = HoraRegistro
            End If
        End If
        If Not (HoraIngreso Is Nothing) Then
            If Not (HoraIngreso Is DBNull.Value) Then
                _HoraIngreso = HoraIngreso
            End If
        End If
        If Not (HoraSalida Is Nothing) Then
            If Not (HoraSalida Is DBNull.Value) Then
                _HoraSalida = HoraSalida
            End If
        End If
        If Not (Estado Is Nothing) Then
            If Not (Estado Is DBNull.Value) Then
                _Estado = Estado
            End If
        End If
    End Sub
    Public Property IdMovimientoVehiculo() As Integer
        Get
            Return _IdMovimientoVehiculo
        End Get
        Set(ByVal value As Integer)
            _IdMovimientoVehiculo = value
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
    Public Property IdTransportadora() As Integer
        Get
            Return _IdTransportadora
        End Get
        Set(ByVal value As Integer)
            _IdTransportadora = value
        End Set
    End Property
    ''' <summary>
    ''' Conductor and Vehiculo are text, so a numeric argument is stored as its string form.
    ''' </summary>
    Public Property Conductor() As String
        Get
            Return _Conductor
        End Get
        Set(ByVal value As String)
            _Conductor = value
        End Set
    End Property
    Public Property Vehiculo() As String
        Get
            Return _Vehiculo
        End Get
        Set(ByVal value As String)
            _Vehiculo = value
        End Set
    End Property
    Public Property IdMuelle() As Integer
        Get
            Return _IdMuelle
        End Get
        Set(ByVal value As Integer)
            _IdMuelle = value
        End Set
    End Property
    Public Property HoraRegistro() As DateTime
        Get
            Return _HoraRegistro
        End Get
        Set(ByVal value As DateTime)
            _HoraRegistro = value
        End Set
    End Property
    Public Property HoraIngreso() As DateTime
        Get
            Return _HoraIngreso
        End Get
        Set(ByVal value As DateTime)
            _HoraIngreso = value
        End Set
    End Property
    Public Property HoraSalida() As DateTime
        Get
            Return _HoraSalida
        End Get
        Set(ByVal value As DateTime)
            _HoraSalida = value
        End Set
    End Property
    ''' <summary>
    ''' Set by the caller after construction. Until then DenominacionMuelle returns an empty string.
    ''' </summary>
    Public Property Muelle() As MuelleBE
        Get
            Return _Muelle
        End Get
        Set(ByVal value As MuelleBE)
            _Muelle = value
        End Set
    End Property
    Public Property Transportadora() As TransportadoraBE
        Get
            Return _Transportadora
        End Get
        Set(ByVal value As TransportadoraBE)
            _Transportadora = value
        End Set
    End Property
    ''' <summary>
    ''' Returns _Muelle.Denominacion when a MuelleBE is attached and "" otherwise. For example, a
    ''' record built only with IdMuelle = 3 still returns "" here.
    ''' </summary>
    Public ReadOnly Property DenominacionMuelle() As String
        Get
            If _Muelle IsNot Nothing Then
                Return _Muelle.Denominacion
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Same fallback as DenominacionMuelle: when _Transportadora is Nothing it returns "" instead
    ''' of dereferencing it.
    ''' </summary>
    Public ReadOnly Property NombreTransportadora() As String
        Get
            If _Transportadora IsNot Nothing Then
                Return _Transportadora.Nombre
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Estado is a free string with no allowed-value check in this class.
    ''' </summary>
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

End Class
