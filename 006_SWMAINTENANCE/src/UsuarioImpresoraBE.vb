''' <summary>
''' Links a user to a printer through a record id, a user id, a printer id and a default flag stored
''' as text. The constructor fills these four fields from arguments that are neither Nothing nor
''' DBNull.Value. The related UserBE and ImpresoraBE objects are attached separately through
''' properties, and two read-only properties turn them into display names, returning "" when an
''' object is missing.
''' </summary>
Public Class UsuarioImpresoraBE

    Private _IdUsuarioImpresora As Integer

    ''' <summary>
    ''' Unlike the other ids, the user id is stored as a String.
    ''' </summary>
    Private _IdUsuario As String

    Private _IdImpresora As Integer

    ''' <summary>
    ''' The default flag is kept as free text; no particular values are enforced here.
    ''' </summary>
    Private _Predeterminada As String

    Public Sub New(Optional IdUsuarioImpresora = Nothing, Optional IdUsuario = Nothing, Optional IdImpresora = Nothing, Optional Predeterminada = Nothing)

        If IdUsuarioImpresora IsNot Nothing Then
            If IdUsuarioImpresora IsNot DBNull.Value Then
                _IdUsuarioImpresora = IdUsuarioImpresora
            End If
        End If

        If IdUsuario IsNot Nothing Then
            If IdUsuario IsNot DBNull.Value Then
                _IdUsuario = IdUsuario
            End If
        End If

        If IdImpresora IsNot Nothing Then
            If IdImpresora IsNot DBNull.Value Then
                _IdImpresora = IdImpresora
            End If
        End If

        If Predeterminada IsNot Nothing Then
            If Predeterminada IsNot DBNull.Value Then
                _Predeterminada = Predeterminada
            End If
        End If

    End Sub

    Public Property IdUsuarioImpresora() As Integer
        Get
            Return _IdUsuarioImpresora
        End Get
        Set(ByVal value As Integer)
            _IdUsuarioImpresora = value
        End Set
    End Property

    Public Property IdUsuario() As String
        Get
            Return _IdUsuario
        End Get
        Set(ByVal value As String)
            _IdUsuario = value
        End Set
    End Property

    Public Property IdImpresora() As String
        Get
            Return _IdImpresora
        End Get
        Set(ByVal value As String)
            _IdImpresora = value
        End Set
    End Property

    Public Property Predeterminada() As String
        Get
            Return _Predeterminada
        End Get
        Set(ByVal value As String)
            _Predeterminada = value
        End Set
    End Property

    ''' <summary>
    ''' Neither Usuario nor Impresora is set by the constructor, and neither is kept in step with
    ''' IdUsuario or IdImpresora.
    ''' </summary>
    Private _Usuario As UserBE

    Public Property Usuario() As UserBE
        Get
            Return _Usuario
        End Get
        Set(ByVal value As UserBE)
            _Usuario = value
        End Set
    End Property

    Private _Impresora As ImpresoraBE

    Public Property Impresora() As ImpresoraBE
        Get
            Return _Impresora
        End Get
        Set(ByVal value As ImpresoraBE)
            _Impresora = value
        End Set
    End Property

    Public ReadOnly Property NombreImpresora() As String
        Get
            Dim val As String = ""

            ' Returns the attached printer's Descripcion, or "" when no printer object is set.
            If _Impresora IsNot Nothing Then
                val = _Impresora.Descripcion
            End If
            Return val
        End Get
    End Property

    Public ReadOnly Property NombreUsurario() As String
        Get
            Dim val As String = ""

            ' Returns the attached user's UName, or "" when no user object is set.
            If _Usuario IsNot Nothing Then
                val = _Usuario.UName
            End If
            Return val
        End Get
    End Property


End Class
