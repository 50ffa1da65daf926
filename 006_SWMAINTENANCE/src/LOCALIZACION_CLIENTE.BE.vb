''' <summary>
''' Links a client to a location through three integer keys and can also carry the linked
''' LocalizacionBE and ClienteBE objects. The keys and the objects are set independently. The
''' descriptor, IdCiudad and Direccion properties work only through the objects. IdCiudad and
''' Direccion read and write through to the held LocalizacionBE, so a change made here is seen by
''' every other holder of that same instance.
''' </summary>
Public Class LocalizacionClienteBE
    '----------------------------------------------------------------------------------------------------------------------------
    ' VARIABLES PARA ALMACENAR LOS VALORES DE LOS CAMPOS DE LA TABLA
    '----------------------------------------------------------------------------------------------------------------------------


    Private _IdLocalizacionCliente As Integer
    Private _IdLocalizacion As Integer
    Private _IdCliente As Integer

    '----------------------------------------------------------------------------------------------------------------------------
    ' CONSTRUCTOR DE LA CLASE
    '----------------------------------------------------------------------------------------------------------------------------
    Public Sub New(Optional ByRef IdLocalizacionCliente = Nothing, Optional ByRef IdLocalizacion = Nothing, _
                   Optional ByRef IdCliente = Nothing)
        ' Nothing or DBNull.Value leaves a key at 0. Anything else goes through CInt, which throws
        ' on non-numeric text and rounds fractions to the nearest even integer, so 2.5 becomes 2.
        If Not (IdLocalizacionCliente Is Nothing) Then If Not (IdLocalizacionCliente Is DBNull.Value) Then _IdLocalizacionCliente = CInt(IdLocalizacionCliente)

        If Not (IdLocalizacion Is Nothing) Then If Not (IdLocalizacion Is DBNull.Value) Then _IdLocalizacion = CInt(IdLocalizacion)
        If Not (IdCliente Is Nothing) Then If Not (IdCliente Is DBNull.Value) Then _IdCliente = CInt(IdCliente)
    End Sub

    Public Property IdLocalizacionCliente As Integer
        Set(value As Integer)
            _IdLocalizacionCliente = value
        End Set
        Get
            Return _IdLocalizacionCliente
        End Get
    End Property

    Public Property IdLocalizacion As Integer
        Set(value As Integer)
            _IdLocalizacion = value
        End Set
        Get
            Return _IdLocalizacion
        End Get
    End Property

    Public Property IdCliente As Integer
        Set(value As Integer)
            _IdCliente = value
        End Set
        Get
            Return _IdCliente
        End Get
    End Property

    'Objetos relacionados
    Private _Localizacion As LocalizacionBE
    Public Property Localizacion() As LocalizacionBE
        Set(value As LocalizacionBE)
            _Localizacion = value
        End Set
        Get
            Return _Localizacion
        End Get
    End Property

    Private _Cliente As ClienteBE
    Public Property Cliente() As ClienteBE
        Set(value As ClienteBE)
            _Cliente = value
        End Set
        Get
            Return _Cliente
        End Get
    End Property

    Public ReadOnly Property LocalizacionDescriptor As String
        Get
            If _Localizacion Is Nothing Then Return "No disponible"
            Return _Localizacion.Descriptor
        End Get
    End Property

    Public ReadOnly Property ClienteDescriptor As String
        Get
            If _Cliente Is Nothing Then Return "No disponible"
            ' The text is read from TerceroDescriptor of the linked ClienteBE; IdCliente alone
            ' cannot produce it.
            Return _Cliente.TerceroDescriptor
        End Get
    End Property

    Public Property IdCiudad As Integer
        Get
            If _Localizacion Is Nothing Then
                ' Returning Nothing from an Integer property yields 0, which is the same value a
                ' location whose city id is 0 would give.
                Return Nothing
            Else
                Return _Localizacion.IdCiudad
            End If
        End Get
        Set(value As Integer)
            ' When no location is assigned, the value is dropped without error, so a later read
            ' still returns 0 rather than the value that was set.
            If Not _Localizacion Is Nothing Then _Localizacion.IdCiudad = value
        End Set
    End Property

    Public Property Direccion As String
        Get
            If _Localizacion Is Nothing Then
                Return Nothing
            Else
                Return _Localizacion.Direccion
            End If
        End Get
        Set(value As String)
            ' As with IdCiudad, writing Direccion before Localizacion is assigned is silently
            ' ignored, and the getter then returns Nothing.
            If Not _Localizacion Is Nothing Then _Localizacion.Direccion = value
        End Set
    End Property
End Class
