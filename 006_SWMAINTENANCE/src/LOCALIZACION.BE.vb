''' <summary>
''' Holds one location record: address, contact, phone numbers, e-mail and coordinates kept as text,
''' plus integer ids for the record, zone and city. The constructor accepts untyped values, such as
''' database columns, and skips those that are Nothing or DBNull. Linked ZonaBE and CiudadBE objects
''' are assigned apart from IdZona and IdCiudad, and nothing keeps each id and its object in step.
''' The descriptor properties read only the objects and fall back to a fixed text when an object is
''' absent.
''' </summary>
Public Class LocalizacionBE

    Private _IdLocalizacion, _IdZona, _IdCiudad As Integer
    Private _Direccion, _Contacto As String
    Private _TelefonoFijo, _TelefonoMovil As String
    Private _Email As String
    Private _Latitud, _Longitud As String

    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    Public Sub New(Optional ByRef IdLocalizacion = Nothing, Optional ByRef Direccion = Nothing, Optional ByRef Contacto = Nothing, Optional ByRef TelefonoFijo = Nothing, Optional ByRef TelefonoMovil = Nothing,
                   Optional ByRef Email = Nothing, Optional ByRef Latitud = Nothing, Optional ByRef Longitud = Nothing, Optional ByRef IdZona = Nothing, Optional ByRef IdCiudad = Nothing)
        ' The parameter order differs from the field declaration order: IdZona and IdCiudad come
        ' last, so positional callers must pass them ninth and tenth. A Nothing or DBNull.Value
        ' argument leaves the field at 0 or Nothing. Other values go through CInt or CStr, which
        ' throw on text that is not a number.
        If Not (IdLocalizacion Is Nothing) Then If Not (IdLocalizacion Is DBNull.Value) Then _IdLocalizacion = CInt(IdLocalizacion)
        If Not (Direccion Is Nothing) Then If Not (Direccion Is DBNull.Value) Then _Direccion = CStr(Direccion)
        If Not (Contacto Is Nothing) Then If Not (Contacto Is DBNull.Value) Then _Contacto = CStr(Contacto)
        If Not (TelefonoFijo Is Nothing) Then If Not (TelefonoFijo Is DBNull.Value) Then _TelefonoFijo = CStr(TelefonoFijo)
        If Not (TelefonoMovil Is Nothing) Then If Not (TelefonoMovil Is DBNull.Value) Then _TelefonoMovil = CStr(TelefonoMovil)
        If Not (Email Is Nothing) Then If Not (Email Is DBNull.Value) Then _Email = CStr(Email)
        ' Latitud and Longitud are kept as text, and no numeric check is done here, so any value
        ' that CStr can render is stored as given.
        If Not (Latitud Is Nothing) Then If Not (Latitud Is DBNull.Value) Then _Latitud = CStr(Latitud)
        If Not (Longitud Is Nothing) Then If Not (Longitud Is DBNull.Value) Then _Longitud = CStr(Longitud)
        If Not (IdZona Is Nothing) Then If Not (IdZona Is DBNull.Value) Then _IdZona = CInt(IdZona)
        If Not (IdCiudad Is Nothing) Then If Not (IdCiudad Is DBNull.Value) Then _IdCiudad = CInt(IdCiudad)
    End Sub

    Public Property IdLocalizacion As Integer
        Set(value As Integer)
            _IdLocalizacion = value
        End Set
        Get
            Return _IdLocalizacion
        End Get
    End Property

    Public Property IdZona As Integer
        Set(value As Integer)
            _IdZona = value
        End Set
        Get
            Return _IdZona
        End Get
    End Property

    Public Property IdCiudad As Integer
        Set(value As Integer)
            _IdCiudad = value
        End Set
        Get
            Return _IdCiudad
        End Get
    End Property

    Public Property Direccion As String
        Set(value As String)
            _Direccion = value
        End Set
        Get
            Return _Direccion
        End Get
    End Property

    Public Property Contacto As String
        Set(value As String)
            _Contacto = value
        End Set
        Get
            Return _Contacto
        End Get
    End Property

    Public Property TelefonoFijo As String
        Set(value As String)
            _TelefonoFijo = value
        End Set
        Get
            Return _TelefonoFijo
        End Get
    End Property

    Public Property TelefonoMovil As String
        Set(value As String)
            _TelefonoMovil = value
        End Set
        Get
            Return _TelefonoMovil
        End Get
    End Property

    Public Property Email As String
        Set(value As String)
            _Email = value
        End Set
        Get
            Return _Email
        End Get
    End Property

    Public Property Latitud As String
        Set(value As String)
            _Latitud = value
        End Set
        Get
            Return _Latitud
        End Get
    End Property

    Public Property Longitud As String
        Set(value As String)
            _Longitud = value
        End Set
        Get
            Return _Longitud
        End Get
    End Property

    'Objetos relacionados
    Private _Zona As ZonaBE
    Public Property Zona() As ZonaBE
        Set(value As ZonaBE)
            _Zona = value
        End Set
        Get
            Return _Zona
        End Get
    End Property

    Private _Ciudad As CiudadBE
    Public Property Ciudad() As CiudadBE
        Set(value As CiudadBE)
            _Ciudad = value
        End Set
        Get
            Return _Ciudad
        End Get
    End Property

    Public ReadOnly Property Descriptor As String
        Get
            ' With + on Strings, a Nothing part counts as empty, so a location whose only value is
            ' Direccion "Calle 1" gives "Calle 1 " with a trailing space.
            Return _Direccion + " " + _Contacto
        End Get
    End Property

    Public ReadOnly Property ZonaDescriptor As String
        Get
            ' The check uses the Zona property and the return uses the backing field, and both
            ' refer to the same object. Only the object is consulted, so a location with IdZona
            ' set but no Zona assigned still yields "No disponible".
            If Zona Is Nothing Then
                Return "No disponible"
            End If
            Return _Zona.Descripcion
        End Get
    End Property

    Public ReadOnly Property CiudadDescriptor As String
        Get
            If Ciudad Is Nothing Then
                Return "No disponible"
            End If
            ' The city text comes from DescripcionLarga of the linked CiudadBE, never from
            ' IdCiudad.
            Return _Ciudad.DescripcionLarga
        End Get
    End Property

End Class
