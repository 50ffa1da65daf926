''' <summary>
''' Holds the same id, code and name as TipoIncidenciaBE, without priority or category. The
''' constructor skips Nothing and DBNull.Value arguments, so absent values leave IdTipo at 0 and the
''' strings at Nothing. The properties give direct access to the fields.
''' </summary>
Public Class TipoIncidenciaEntBE
#Region "Campos"

    Private _IdTipo As Integer
    Private _Codigo As String
    Private _Denominacion As String

#End Region

#Region "Constructor"

    Public Sub New(Optional ByRef IdTipo = Nothing, _
                   Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing)
        ' The Object argument is converted to Integer when assigned. A value that is not numeric
        ' therefore raises an InvalidCastException from the constructor rather than being ignored.
        If IdTipo IsNot Nothing AndAlso IdTipo IsNot DBNull.Value Then
            _IdTipo = IdTipo
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
    End Sub

#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo Incidencia </summary>
    Public Property IdTipo() As Integer
        Get
            Return _IdTipo
        End Get
        Set(ByVal value As Integer)
            _IdTipo = value
        End Set
    End Property
    ''' <summary> Get / Set Codigo </summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Denominacion </summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

#End Region

End Class
