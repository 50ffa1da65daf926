''' <summary>
''' Holds one Registro: Uname, Fecha, IdAlmacen, Terminal text, IdPropietario, Tipo and Respuesta.
''' The constructor accepts untyped values and stores each one only if it is neither Nothing nor
''' DBNull.Value. Every other member is a plain get/set property with no derived values. A field
''' left unset keeps its type default, so a consumer cannot tell a missing id from 0, or a missing
''' Fecha from the default Date value.
''' </summary>
Public Class RegistroBE
    Private _IdRegistro As Integer
    Private _Uname As String
    ''' <summary>
    ''' Date is a value type, so when the constructor skips Fecha it stays at Date.MinValue rather
    ''' than becoming Nothing.
    ''' </summary>
    Private _Fecha As Date
    Private _IdAlmacen As Integer
    ''' <summary>
    ''' Held as free text, not as an id or a TerminalBE reference.
    ''' </summary>
    Private _Terminal As String
    Private _IdPropietario As Integer
    Private _Tipo As String
    Private _Respuesta As String

    ''' <summary>
    ''' A Fecha passed as a String is converted by Visual Basic's run-time rules, which follow the
    ''' current culture. Any argument that cannot convert throws InvalidCastException at its
    ''' assignment.
    ''' </summary>
    Sub New(Optional IdRegistro As Object = Nothing, Optional Uname As Object = Nothing, Optional Fecha As Object = Nothing, Optional IdAlmacen As Object = Nothing, Optional Terminal As Object = Nothing, Optional IdPropietario As Object = Nothing, Optional Tipo As Object = Nothing, Optional Respuesta As Object = Nothing)

        If Not IsNothing(IdRegistro) Then
            If IdRegistro IsNot DBNull.Value Then _IdRegistro = IdRegistro
        End If

        If Not IsNothing(Uname) Then
            If Uname IsNot DBNull.Value Then _Uname = Uname
        End If

        If Not IsNothing(Fecha) Then
            If Fecha IsNot DBNull.Value Then _Fecha = Fecha
        End If

        If Not IsNothing(IdAlmacen) Then
            If IdAlmacen IsNot DBNull.Value Then _IdAlmacen = IdAlmacen
        End If

        If Not IsNothing(Terminal) Then
            If Terminal IsNot DBNull.Value Then _Terminal = Terminal
        End If

        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        End If

        If Not IsNothing(Tipo) Then
            If Tipo IsNot DBNull.Value Then _Tipo = Tipo
        End If

        If Not IsNothing(Respuesta) Then
            If Respuesta IsNot DBNull.Value Then _Respuesta = Respuesta
        End If

    End Sub

    Public Property IdRegistro As Integer
        Get
            Return _IdRegistro
        End Get
        Set(value As Integer)
            _IdRegistro = value
        End Set
    End Property

    Public Property Uname As String
        Get
            Return _Uname
        End Get
        Set(value As String)
            _Uname = value
        End Set
    End Property

    Public Property Fecha As Date
        Get
            Return _Fecha
        End Get
        Set(value As Date)
            _Fecha = value
        End Set
    End Property

    Public Property IdAlmacen As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property Terminal As String
        Get
            Return _Terminal
        End Get
        Set(value As String)
            _Terminal = value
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

    Public Property Tipo As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            _Tipo = value
        End Set
    End Property

    Public Property Respuesta As String
        Get
            Return _Respuesta
        End Get
        Set(value As String)
            _Respuesta = value
        End Set
    End Property
End Class
