''' <summary>
''' Holds one detail row of an association: its own id, the parent association id, a column name,
''' and an object type and name. All are kept as plain settable values with no checks.
''' </summary>
Public Class DAsociacionEtiquetaBE

    Private _Id As Integer
    ''' <summary>
    ''' Links this row to its parent; nothing here checks that the id exists.
    ''' </summary>
    Private _IdAsociacion As Integer
    Private _Columna As String
    Private _TipoObjeto As String
    Private _NombreObjeto As String

    ''' <summary>
    ''' Untyped Object arguments let database values pass straight in. A Nothing or DBNull argument
    ''' leaves Id and IdAsociacion at 0 and the strings at Nothing. Any other value is converted
    ''' late-bound and throws if it cannot become the field type.
    ''' </summary>
    Public Sub New(Optional ByRef Id = Nothing, Optional ByRef IdAsociacion = Nothing, Optional ByRef Columna = Nothing, Optional ByRef TipoObjeto = Nothing, Optional ByRef NombreObjeto = Nothing)
        If Not Id Is Nothing Then If Not Id Is DBNull.Value Then _Id = Id
        If Not IdAsociacion Is Nothing Then If Not IdAsociacion Is DBNull.Value Then _IdAsociacion = IdAsociacion
        If Not Columna Is Nothing Then If Not Columna Is DBNull.Value Then _Columna = Columna
        If Not TipoObjeto Is Nothing Then If Not TipoObjeto Is DBNull.Value Then _TipoObjeto = TipoObjeto
        If Not NombreObjeto Is Nothing Then If Not NombreObjeto Is DBNull.Value Then _NombreObjeto = NombreObjeto
    End Sub

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property IdAsociacion() As Integer
        Get
            Return _IdAsociacion
        End Get
        Set(ByVal value As Integer)
            _IdAsociacion = value
        End Set
    End Property

    Public Property Columna() As String
        Get
            Return _Columna
        End Get
        Set(ByVal value As String)
            _Columna = value
        End Set
    End Property

    Public Property TipoObjeto() As String
        Get
            Return _TipoObjeto
        End Get
        Set(ByVal value As String)
            _TipoObjeto = value
        End Set
    End Property

    Public Property NombreObjeto() As String
        Get
            Return _NombreObjeto
        End Get
        Set(ByVal value As String)
            _NombreObjeto = value
        End Set
    End Property

End Class
