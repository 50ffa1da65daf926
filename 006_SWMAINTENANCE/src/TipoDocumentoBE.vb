''' <summary>
''' Carries a document type as id, code and description. The constructor copies each optional
''' argument unless it is Nothing or DBNull.Value, and the properties then read and write the fields
''' directly.
''' </summary>
Public Class TipoDocumentoBE
#Region "Campos"

    Private _IdTipoDocumento As Integer
    Private _Codigo As String
    Private _Descripcion As String


#End Region

#Region "Constructor"
    ''' <summary>
    ''' When an argument is skipped, its field keeps its default: IdTipoDocumento stays 0, and
    ''' Codigo and Descripcion stay Nothing. Callers must allow for Nothing before calling string
    ''' methods on these values.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoDocumento = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Descripcion = Nothing)
        If IdTipoDocumento IsNot Nothing AndAlso IdTipoDocumento IsNot DBNull.Value Then
            _IdTipoDocumento = IdTipoDocumento
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Descripcion IsNot Nothing AndAlso Descripcion IsNot DBNull.Value Then
            _Descripcion = Descripcion
        End If

    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo Documento</summary>
    Public Property IdTipoDocumento() As Integer
        Get
            Return _IdTipoDocumento
        End Get
        Set(ByVal value As Integer)
            _IdTipoDocumento = value
        End Set
    End Property
    ''' <summary> Get / Set de Codigo</summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Descripcion </summary>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property


#End Region

End Class
