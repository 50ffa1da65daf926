''' <summary>
''' Pairs a Usuario string with an IdPropietario and a Propietario string, in the same shape as
''' UsuarioAlmacenBE.
''' </summary>
Public Class UsuarioPropietarioBE
    Private _Usuario As String
    Private _IdPropietario As Integer
    Private _Propietario As String
    ''' <summary>
    ''' The nested Ifs check Nothing before DBNull.Value, and either one leaves the field at its
    ''' default: Nothing for the two strings and 0 for IdPropietario.
    ''' </summary>
    Public Sub New(Optional ByVal Usuario = Nothing, Optional ByVal IdPropietario = Nothing, Optional ByVal Propietario = Nothing)

        If Not Usuario Is Nothing Then
            If Not Usuario Is DBNull.Value Then
                _Usuario = Usuario
            End If
        End If
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                ' Conversion to Integer happens at run time: 8.0 becomes 8, while a value outside
                ' Integer range throws OverflowException and ends construction.
                _IdPropietario = IdPropietario
            End If
        End If
        If Not Propietario Is Nothing Then
            If Not Propietario Is DBNull.Value Then
                _Propietario = Propietario
            End If
        End If
    End Sub
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set(ByVal value As String)
            _Usuario = value
        End Set
    End Property
    Public Property Propietario() As String
        Get
            Return _Propietario
        End Get
        Set(ByVal value As String)
            _Propietario = value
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
End Class
