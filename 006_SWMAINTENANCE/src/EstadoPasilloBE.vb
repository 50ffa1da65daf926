''' <summary>
''' Stores one code and denomination pair as strings, set through the constructor or the two
''' properties. The class does nothing beyond holding them.
''' </summary>
Public Class EstadoPasilloBE

#Region "Constructor"

    ''' <summary>
    ''' Nothing or DBNull.Value leaves that field Nothing, so a row with a null Denominacion still
    ''' yields an object with its Codigo set.
    ''' </summary>
    Public Sub New(Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing)

        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then Me._Denominacion = Denominacion
        End If

    End Sub

#End Region

#Region "Propiedades"

    Dim _Codigo As String
    Dim _Denominacion As String

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property


#End Region

#Region "Relaciones"

#End Region

End Class
