''' <summary>
''' Holds a TerminalBE record: id, Denominacion, Serial, DireccionIp text, IdTipoTerminal and a
''' DesTipo string. The constructor stores each untyped argument only when it is neither Nothing nor
''' DBNull.Value, leaving a missing id at 0 and a missing string as Nothing. There are no derived
''' properties and no object reference to the type. IdTipoTerminal and DesTipo are independent
''' values that the caller must keep consistent.
''' </summary>
Public Class TerminalBE

    Private _IdTerminal As Integer
    Private _Denominacion As String
    Private _Serial As String
    ''' <summary>
    ''' Stored as plain text; nothing here checks the address format.
    ''' </summary>
    Private _DireccionIp As String
    Private _IdTipoTerminal As Integer
    ''' <summary>
    ''' A copy supplied by the caller, not looked up from _IdTipoTerminal, so it does not follow a
    ''' later change to IdTipoTerminal.
    ''' </summary>
    Private _DesTipo As String


    Sub New(Optional IdTerminal As Object = Nothing, Optional Denominacion As Object = Nothing, Optional Serial As Object = Nothing, Optional DireccionIp As Object = Nothing, Optional IdTipoTerminal As Object = Nothing, Optional DesTipo As Object = Nothing)

        If Not IsNothing(IdTerminal) Then
            If IdTerminal IsNot DBNull.Value Then _IdTerminal = IdTerminal
        End If
        If Not IsNothing(Denominacion) Then
            If Denominacion IsNot DBNull.Value Then _Denominacion = Denominacion
        End If
        If Not IsNothing(Serial) Then
            If Serial IsNot DBNull.Value Then _Serial = Serial
        End If
        If Not IsNothing(DireccionIp) Then
            If DireccionIp IsNot DBNull.Value Then _DireccionIp = DireccionIp
        End If
        If Not IsNothing(IdTipoTerminal) Then
            If IdTipoTerminal IsNot DBNull.Value Then _IdTipoTerminal = IdTipoTerminal
        End If
        If Not IsNothing(DesTipo) Then
            If DesTipo IsNot DBNull.Value Then _DesTipo = DesTipo
        End If
    End Sub

    Public Property IdTerminal As Integer
        Get
            Return _IdTerminal
        End Get
        Set(value As Integer)
            _IdTerminal = value
        End Set
    End Property

    Public Property Denominacion As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property Serial As String
        Get
            Return _Serial
        End Get
        Set(value As String)
            _Serial = value
        End Set
    End Property

    Public Property DireccionIp As String
        Get
            Return _DireccionIp
        End Get
        Set(value As String)
            _DireccionIp = value
        End Set
    End Property

    Public Property DesTipo As String
        Get
            Return _DesTipo
        End Get
        Set(value As String)
            _DesTipo = value
        End Set
    End Property

    ''' <summary>
    ''' Set is declared before Get; the order of accessors has no effect in Visual Basic.
    ''' </summary>
    Public Property IdTipoTerminal As Integer
        Set(value As Integer)
            _IdTipoTerminal = value
        End Set
        Get
            Return _IdTipoTerminal
        End Get
    End Property

End Class
