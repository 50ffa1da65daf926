''' <summary>
''' Describes an incidencia type with id, code, name, an integer priority and a category text. The
''' constructor copies each optional argument only when it is neither Nothing nor DBNull.Value and
''' leaves the rest at their defaults. The properties then expose the fields without validation or
''' range checks.
''' </summary>
Public Class TipoIncidenciaBE
#Region "Campos"

    Private _IdTipo As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Prioridad As Integer
    Private _Categoria As String

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Positional order is IdTipo, Codigo, Denominacion, Prioridad, Categoria. A caller supplying
    ''' only Categoria must name it or leave the earlier slots empty.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipo = Nothing, _
                   Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing, _
                   Optional ByRef Prioridad = Nothing, _
                   Optional ByRef Categoria = Nothing)
        If IdTipo IsNot Nothing AndAlso IdTipo IsNot DBNull.Value Then
            _IdTipo = IdTipo
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        ' Prioridad is converted from Object to Integer here. Numeric text such as "3" is
        ' accepted, and a value that cannot be converted throws during construction.
        If Prioridad IsNot Nothing AndAlso Prioridad IsNot DBNull.Value Then
            _Prioridad = Prioridad
        End If
        If Categoria IsNot Nothing AndAlso Categoria IsNot DBNull.Value Then
            _Categoria = Categoria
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
    ''' <summary> Get / Set de Prioridad </summary>
    Public Property Prioridad() As Integer
        Get
            Return _Prioridad
        End Get
        Set(ByVal value As Integer)
            ' No range is enforced, so any Integer can be stored, including a negative one. A
            ' priority that was never set reads as 0.
            _Prioridad = value
        End Set
    End Property

    ''' <summary>Get / Set Categoria </summary>
    Public Property Categoria() As String
        Get
            Return _Categoria
        End Get
        Set(ByVal value As String)
            _Categoria = value
        End Set
    End Property

#End Region
End Class
