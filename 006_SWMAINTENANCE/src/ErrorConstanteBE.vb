''' <summary>
''' Holds one error definition as three strings (code, message and error type), each set through the
''' constructor or its property. It has no relations and no behaviour beyond storage.
''' </summary>
Public Class ErrorConstanteBE

#Region "Constructor"

    ''' <summary>
    ''' An argument that is Nothing or DBNull.Value leaves its field Nothing. Any other value is
    ''' converted to String, so a numeric code 404 is stored as "404".
    ''' </summary>
    Public Sub New(Optional ByRef Codigo As Object = Nothing, Optional ByRef Mensaje As Object = Nothing, Optional ByRef TipoError As Object = Nothing)

        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If
        If Not Mensaje Is Nothing Then
            If Not Mensaje Is DBNull.Value Then Me._Mensaje = Mensaje
        End If
        If Not TipoError Is Nothing Then
            If Not TipoError Is DBNull.Value Then Me._TipoError = TipoError
        End If

    End Sub

#End Region

#Region "Propiedades"

    Dim _Codigo As String
    Dim _Mensaje As String
    Dim _TipoError As String

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Mensaje() As String
        Get
            Return _Mensaje
        End Get
        Set(ByVal value As String)
            _Mensaje = value
        End Set
    End Property

    Public Property TipoError() As String
        Get
            Return _TipoError
        End Get
        Set(ByVal value As String)
            _TipoError = value
        End Set
    End Property

#End Region

#Region "Relaciones"

#End Region

End Class
