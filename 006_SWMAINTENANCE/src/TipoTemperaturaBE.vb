''' <summary>
''' Describes a temperature type with an id, code, name, owner id and an integer temperature. It
''' also offers display helpers: ToString gives the name, Descriptor gives the code and name, and
''' PropietarioDescriptor gives the attached owner's name. The constructor fills the five scalar
''' fields from arguments that are neither Nothing nor DBNull.Value, while the owner object must be
''' attached afterwards through Propietario.
''' </summary>
Public Class TipoTemperaturaBE

    Private _IdTipoTemperatura As Integer


    Private _Codigo As String

    Private _Denominacion As String

    Private _IdPropietario As Integer

    ''' <summary>
    ''' An Integer, so a fractional argument is rounded by Visual Basic's conversion, which rounds
    ''' halves to even (for example 2.5 becomes 2).
    ''' </summary>
    Private _Temperatura As Integer

    Public Sub New(Optional ByRef IdTipoTemperatura = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef IdPropietario = Nothing, Optional ByRef Temperatura = Nothing)

        If IdTipoTemperatura IsNot Nothing Then
            If IdTipoTemperatura IsNot DBNull.Value Then
                _IdTipoTemperatura = IdTipoTemperatura
            End If
        End If

        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Denominacion IsNot Nothing Then
            If Denominacion IsNot DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If

        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If

        If Temperatura IsNot Nothing Then
            If Temperatura IsNot DBNull.Value Then
                _Temperatura = Temperatura
            End If
        End If

    End Sub

    Public Property IdTipoTemperatura() As Integer
        Get
            Return _IdTipoTemperatura
        End Get
        Set(ByVal value As Integer)
            _IdTipoTemperatura = value
        End Set
    End Property


    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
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

    Public Property Temperatura() As Integer
        Get
            Return _Temperatura
        End Get
        Set(ByVal value As Integer)
            _Temperatura = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the name alone, so anything that displays the object through ToString shows the
    ''' name, or Nothing if no name was set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function

    Public ReadOnly Property Descriptor() As String
        Get
            Dim val As String = ""
            ' The <> comparison treats a Nothing code as equal to "", so an unset code adds no
            ' prefix or stray space. For example, code "A1" with name "Cold" gives "A1 Cold", and
            ' code Nothing gives "Cold".
            If _Codigo <> "" Then val = _Codigo + " "
            val = val + _Denominacion
            Return val
        End Get
    End Property

    ''' <summary>
    ''' The constructor does not fill this field, and nothing keeps it in step with _IdPropietario;
    ''' it stays Nothing until a caller assigns Propietario.
    ''' </summary>
    Private _Propietario As PropietarioBE

    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            Dim val As String = ""
            ' Falls back to "" when no owner is attached, so callers read a string without
            ' checking for Nothing.
            If _Propietario IsNot Nothing Then
                val = _Propietario.Nombre
            End If
            Return val
        End Get
    End Property

End Class
