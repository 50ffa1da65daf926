''' <summary>
''' Holds one installation record as plain fields filled by an untyped constructor, plus an optional
''' linked LocalizacionBE that feeds the derived read-only properties. IdLocalizacion and the
''' Localizacion object are assigned separately, and nothing keeps them in agreement. Callers that
''' need LocalizacionDescriptor or IdCiudad must assign Localizacion themselves, because setting the
''' id alone changes neither property.
''' </summary>
Public Class InstalacionBE
    Private _IdInstalacion As Integer
    Private _Codigo, _Denominacion As String
    Private _IdLocalizacion As Integer
    Private _CodigoCo As String
    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    Public Sub New(Optional ByRef IdInstalacion = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef IdLocalizacion = Nothing, Optional ByRef CodigoCo = Nothing)
        ' Each argument is an Object. Nothing or DBNull.Value leaves the field at its default, so
        ' a NULL column becomes 0 or Nothing here. Any other value goes through CInt or CStr,
        ' which throws when it cannot be converted, as with the text "abc" for an id.
        If Not (IdInstalacion Is Nothing) Then If Not (IdInstalacion Is DBNull.Value) Then _IdInstalacion = CInt(IdInstalacion)
        If Not (Codigo Is Nothing) Then If Not (Codigo Is DBNull.Value) Then _Codigo = CStr(Codigo)
        If Not (Denominacion Is Nothing) Then If Not (Denominacion Is DBNull.Value) Then _Denominacion = CStr(Denominacion)
        If Not (IdLocalizacion Is Nothing) Then If Not (IdLocalizacion Is DBNull.Value) Then _IdLocalizacion = CInt(IdLocalizacion)
        If Not (CodigoCo Is Nothing) Then If Not (CodigoCo Is DBNull.Value) Then _CodigoCo = CStr(CodigoCo)
    End Sub

    Public Property IdInstalacion As Integer
        Set(value As Integer)
            _IdInstalacion = value
        End Set
        Get
            Return _IdInstalacion
        End Get
    End Property

    Public Property Codigo As String
        Set(value As String)
            _Codigo = value
        End Set
        Get
            Return _Codigo
        End Get
    End Property

    Public Property Denominacion As String
        Set(value As String)
            _Denominacion = value
        End Set
        Get
            Return _Denominacion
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

    Public Property CodigoCo As String
        Set(value As String)
            _CodigoCo = value
        End Set
        Get
            Return _CodigoCo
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

    Public ReadOnly Property Descriptor As String
        Get
            ' The + operator on two Strings treats Nothing as empty, so Codigo "A1" with no
            ' Denominacion gives "A1-", and a record with neither gives "-".
            Return _Codigo + "-" + _Denominacion
        End Get
    End Property

    Public ReadOnly Property LocalizacionDescriptor As String
        Get
            If Localizacion Is Nothing Then
                Return "No disponible"
            End If
            Return _Localizacion.Descriptor
        End Get
    End Property

    Public ReadOnly Property IdCiudad As Integer
        Get
            If Localizacion Is Nothing Then
                ' Returning Nothing from an Integer property yields 0, so a missing location and a
                ' real city id of 0 look the same to callers.
                Return Nothing
            End If
            Return _Localizacion.IdCiudad
        End Get
    End Property
End Class
