''' <summary>
''' Holds a Transportadora record: ids, Codigo, Contacto, phone, Estado and IdPropietario, plus
''' optional TerceroBE and PropietarioBE objects. The constructor keeps each untyped ByRef argument
''' only when it is neither Nothing nor DBNull.Value, and it never writes back to the caller.
''' Documento, Nombre and PropietarioDescriptor derive text from Tercero and Propietario. The
''' constructor does not load those objects, so until callers assign them all three return "".
''' </summary>
Public Class TransportadoraBE

    Private _IdTransportadora As Integer
    Private _IdTercero As Integer
    Private _Codigo As String
    Private _Contacto As String
    Private _TelefonoContacto As String
    Private _Estado As String
    ''' <summary>
    ''' Set independently of _Propietario; changing IdPropietario neither replaces nor clears the
    ''' loaded PropietarioBE.
    ''' </summary>
    Private _IdPropietario As Integer
    Private _Propietario As PropietarioBE
    Private _Tercero As TerceroBE

    ''' <summary>
    ''' A value that cannot convert to its field's type throws InvalidCastException at its
    ''' assignment.
    ''' </summary>
    Sub New(Optional ByRef IdTransportadora As Object = Nothing, Optional ByRef IdTercero As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Contacto As Object = Nothing, Optional ByRef TelefonoContacto As Object = Nothing, Optional ByRef Estado As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing)

        If Not IsNothing(IdTransportadora) Then
            If IdTransportadora IsNot DBNull.Value Then _IdTransportadora = IdTransportadora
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

        If Not IsNothing(Estado) Then
            If Estado IsNot DBNull.Value Then _Estado = Estado
        End If

        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        End If

    End Sub

    Public Property IdTransportadora As Integer
        Get
            Return _IdTransportadora
        End Get
        Set(value As Integer)
            _IdTransportadora = value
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


    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public ReadOnly Property Documento As String
        Get
            ' Same rule as TerceroBE.Nit, rebuilt here: Documento, then " - " and Dv only when Dv
            ' is neither Nothing nor "". For example, Documento "900" with Dv Nothing gives "900".
            If _Tercero Is Nothing Then
                Return ""
            End If
            ' Reached only with _Tercero set, because the guard above returns early.
            Dim Ndoc As String = _Tercero.Documento
            If _Tercero.Dv <> Nothing Then
                Ndoc &= " - " & _Tercero.Dv
            End If
            Return Ndoc
        End Get
    End Property

    Public ReadOnly Property Nombre As String
        Get
            ' Uses Tercero.Descripcion rather than NombreCompleto, as PropietarioBE and
            ' ProveedorBE do, so the value shown is the free-text description and is Nothing if
            ' that was never set.
            If _Tercero Is Nothing Then
                Return ""
            Else
                Return _Tercero.Descripcion
            End If
        End Get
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
            ' This reaches two levels deep: PropietarioBE.Nombre also returns "" when that
            ' object's Tercero is Nothing.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If
        End Get
    End Property


End Class
