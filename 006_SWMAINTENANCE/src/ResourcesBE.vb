''' <summary>
''' Keeps a Nombre and a Descripcion string, exposed through read/write properties.
''' </summary>
Public Class ResourcesBE
    Private _Nombre As String
    Private _Descripcion As String
    ''' <summary>
    ''' The nested checks test Nothing first and then DBNull.Value, and either case skips the copy,
    ''' so a missing Descripcion stays Nothing rather than holding DBNull; readers test for Nothing
    ''' only.
    ''' </summary>
    Public Sub New(Optional ByRef Nombre = Nothing, Optional ByRef Descripcion = Nothing)
        If Not Nombre Is Nothing Then
            If Not Nombre Is DBNull.Value Then
                _Nombre = Nombre
            End If
        End If
        If Not Descripcion Is Nothing Then
            If Not Descripcion Is DBNull.Value Then
                _Descripcion = Descripcion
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
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
End Class
