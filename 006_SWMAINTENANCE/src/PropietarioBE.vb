''' <summary>
''' Holds a Propietario record: its ids, Codigo, contact phone and email, Estado and PaletaCompleta
''' text, plus an optional TerceroBE from which Nit and Nombre are derived. The constructor accepts
''' untyped column values and stores each one only if it is neither Nothing nor DBNull.Value. A
''' skipped Integer stays 0 and a skipped String stays Nothing. The constructor never loads Tercero,
''' so a caller must assign it afterwards for Nit and Nombre to return anything but "".
''' PropietarioAlmacenBE, ProveedorBE and TransportadoraBE read Nombre from this class for their own
''' display text.
''' </summary>
Public Class PropietarioBE

    Private _IdPropietario As Integer
    Private _IdTercero As Integer
    Private _Codigo As String
    Private _Contacto As String
    Private _TelefonoContacto As String
    Private _EmailContacto As String
    Private _Estado As String
    Private _PaletaCompleta As String

    ''' <summary>
    ''' Kept apart from _IdTercero: nothing here checks that _Tercero.IdTercero matches it, so the
    ''' caller must keep the two in step.
    ''' </summary>
    Private _Tercero As TerceroBE

    ''' <summary>
    ''' Each value is tested for Nothing first and then compared by reference with the single
    ''' DBNull.Value instance. A non-null value that cannot convert to the field's type throws
    ''' InvalidCastException.
    ''' </summary>
    Sub New(Optional IdPropietario As Object = Nothing,
            Optional IdTercero As Object = Nothing,
            Optional Codigo As Object = Nothing,
            Optional Contacto As Object = Nothing,
            Optional TelefonoContacto As Object = Nothing,
            Optional EmailContacto As Object = Nothing,
            Optional Estado As Object = Nothing,
            Optional PaletaCompleta As Object = Nothing)

        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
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
        If Not IsNothing(EmailContacto) Then
            If EmailContacto IsNot DBNull.Value Then _EmailContacto = EmailContacto
        End If
        If Not IsNothing(Estado) Then
            If Estado IsNot DBNull.Value Then _Estado = Estado
        End If
        If Not IsNothing(PaletaCompleta) Then
            If PaletaCompleta IsNot DBNull.Value Then _PaletaCompleta = PaletaCompleta
        End If
    End Sub

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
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

    Public Property PaletaCompleta As String
        Get
            Return _PaletaCompleta
        End Get
        Set(value As String)
            _PaletaCompleta = value
        End Set
    End Property

    Public ReadOnly Property Nit As String
        Get
            ' Delegates to TerceroBE.Nit, which appends " - " and the Dv to the document number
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
            ' Uses TerceroBE.NombreCompleto, so the result is Nombres, PrimerApellido and
            ' SegundoApellido joined by single spaces even when a part is missing.
            If _Tercero Is Nothing Then
                Return ""
            Else
                Return _Tercero.NombreCompleto
            End If
        End Get
    End Property

    Public Property Tercero As TerceroBE
        Get
            Return _Tercero
        End Get
        Set(value As TerceroBE)
            _Tercero = value
        End Set
    End Property

End Class
