''' <summary>
''' Holds a Proveedor record: ids, Codigo, contact phone, fax and email, Estado and IdPropietario,
''' with optional TerceroBE and PropietarioBE objects. The constructor takes untyped column values
''' and keeps each one only when it is neither Nothing nor DBNull.Value. A missing Integer stays 0
''' and a missing String stays Nothing. Nit and Nombre read from Tercero, and PropietarioDescriptor
''' reads from Propietario. The constructor loads neither object, so each derived property returns
''' "" until the matching reference is assigned.
''' </summary>
Public Class ProveedorBE

    Private _IdProveedor As Integer
    Private _IdTercero As Integer
    Private _Codigo As String
    Private _Contacto As String
    Private _TelefonoContacto As String
    Private _FaxContacto As String
    Private _EmailContacto As String
    Private _Estado As String
    ''' <summary>
    ''' _IdPropietario and _Propietario are stored separately and nothing here keeps them
    ''' consistent; setting one does not update the other.
    ''' </summary>
    Private _IdPropietario As Integer

    Private _Propietario As PropietarioBE
    Private _Tercero As TerceroBE


    ''' <summary>
    ''' IdPropietario is declared ByRef, but the constructor only reads it, so the caller's argument
    ''' is never changed. A value that cannot convert throws InvalidCastException at its assignment.
    ''' </summary>
    Public Sub New(Optional IdProveedor As Object = Nothing, Optional IdTercero As Object = Nothing,
                   Optional Codigo As Object = Nothing, Optional Contacto As Object = Nothing,
                   Optional TelefonoContacto As Object = Nothing, Optional FaxContacto As Object = Nothing,
                   Optional EmailContacto As Object = Nothing, Optional Estado As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing)

        If Not IsNothing(IdProveedor) Then
            If IdProveedor IsNot DBNull.Value Then _IdProveedor = IdProveedor
        End If

        If Not IsNothing(IdTercero) Then
            If IdTercero IsNot DBNull.Value Then _IdTercero = IdTercero
        End If

        If Not IsNothing(Codigo) Then
            If Codigo IsNot DBNull.Value Then _Codigo = Codigo
        End If

        If Not IsNothing(Contacto) Then
            If Contacto IsNot DBNull.Value Then _Contacto = Contacto
        End If

        If Not IsNothing(TelefonoContacto) Then
            If TelefonoContacto IsNot DBNull.Value Then _TelefonoContacto = TelefonoContacto
        End If

        If Not IsNothing(FaxContacto) Then
            If FaxContacto IsNot DBNull.Value Then _FaxContacto = FaxContacto
        End If

        If Not IsNothing(EmailContacto) Then
            If EmailContacto IsNot DBNull.Value Then _EmailContacto = EmailContacto
        End If

        If Not IsNothing(Estado) Then
            If Estado IsNot DBNull.Value Then _Estado = Estado
        End If

        ' With this filter, an argument of Nothing or DBNull.Value leaves _IdPropietario at 0, the
        ' same value a caller sees for an id that was never supplied.
        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        End If

    End Sub

    Public ReadOnly Property Nit As String
        Get
            ' The tax id comes from TerceroBE.Nit: the document number, followed by " - " and Dv
            ' only when Dv is non-empty.
            If _Tercero Is Nothing Then
                Return ""
            Else
                Return _Tercero.Nit
            End If
        End Get
    End Property

    Public ReadOnly Property Nombre As String
        Get
            ' The display name is TerceroBE.NombreCompleto. For example, Nombres "N",
            ' PrimerApellido "P" and SegundoApellido Nothing give "N P " with a trailing space.
            If _Tercero Is Nothing Then
                Return ""
            Else
                Return _Tercero.NombreCompleto
            End If
        End Get
    End Property

    Public Property IdProveedor As Integer
        Get
            Return _IdProveedor
        End Get
        Set(value As Integer)
            _IdProveedor = value
        End Set
    End Property

    Public Property IdTercero As Integer
        Get
            Return _IdTercero
        End Get
        Set(value As Integer)
            _IdTercero = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Contacto As String
        Get
            Return _Contacto
        End Get
        Set(value As String)
            _Contacto = value
        End Set
    End Property

    Public Property TelefonoContacto As String
        Get
            Return _TelefonoContacto
        End Get
        Set(value As String)
            _TelefonoContacto = value
        End Set
    End Property

    Public Property FaxContacto As String
        Get
            Return _FaxContacto
        End Get
        Set(value As String)
            _FaxContacto = value
        End Set
    End Property

    Public Property EmailContacto As String
        Get
            Return _EmailContacto
        End Get
        Set(value As String)
            _EmailContacto = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public Property Tercero As TerceroBE
        Get
            Return _Tercero
        End Get
        Set(value As TerceroBE)
            _Tercero = value
        End Set
    End Property

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property Propietario As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

    Public ReadOnly Property PropietarioDescriptor As String
        Get
            ' This reaches two references deep: an assigned Propietario whose own Tercero is
            ' Nothing still yields "" through PropietarioBE.Nombre.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If
        End Get
    End Property
End Class
