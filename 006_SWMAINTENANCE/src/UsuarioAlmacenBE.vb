''' <summary>
''' Pairs a Usuario string with an IdAlmacen and an Almacen string, filled through an Object-taking
''' constructor or through the three properties.
''' </summary>
Public Class UsuarioAlmacenBE
    Private _Usuario As String
    Private _IdAlmacen As Integer
    Private _Almacen As String
    ''' <summary>
    ''' Arguments that are Nothing or DBNull.Value are skipped, leaving Usuario and Almacen as
    ''' Nothing and IdAlmacen as 0, so 0 stands for both an absent and a real zero identifier.
    ''' </summary>
    Public Sub New(Optional ByVal Usuario = Nothing, Optional ByVal IdAlmacen = Nothing, Optional ByVal Almacen = Nothing)

        If Not Usuario Is Nothing Then
            If Not Usuario Is DBNull.Value Then
                _Usuario = Usuario
            End If
        End If
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                ' Converted from Object to Integer here: a Decimal such as 3D becomes 3, while
                ' non-numeric text throws InvalidCastException from New.
                _IdAlmacen = IdAlmacen
            End If
        End If
        If Not Almacen Is Nothing Then
            If Not Almacen Is DBNull.Value Then
                _Almacen = Almacen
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
    Public Property Almacen() As String
        Get
            Return _Almacen
        End Get
        Set(ByVal value As String)
            _Almacen = value
        End Set
    End Property
    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property
End Class
