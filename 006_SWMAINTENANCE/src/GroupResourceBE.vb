''' <summary>
''' Stores a Nombre and a Resource string with plain backing-field properties.
''' </summary>
Public Class GroupResourceBE
    Private _Nombre As String
    Private _Resource As String
    ''' <summary>
    ''' Both arguments are Object, and the nested Ifs skip the copy for Nothing or DBNull.Value, so
    ''' New() and New(DBNull.Value, DBNull.Value) both yield an instance whose two properties are
    ''' Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef Nombre = Nothing, Optional ByRef Resource = Nothing)
        If Not Nombre Is Nothing Then
            If Not Nombre Is DBNull.Value Then
                _Nombre = Nombre
            End If
        End If
        If Not Resource Is Nothing Then
            If Not Resource Is DBNull.Value Then
                _Resource = Resource
            End If
        End If
    End Sub
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property
    Public Property Resource() As String
        Get
            Return _Resource
        End Get
        Set(ByVal value As String)
            _Resource = value
        End Set
    End Property
End Class
