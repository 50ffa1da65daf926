''' <summary>
''' Holds one column's metadata in two groups: index, description and expression, and label and data
''' type. Each constructor fills one group, ColumnMapping is set only through its property, and
''' Update refreshes only the first group.
''' </summary>
Public Class ColumnProperty

    Private _Index As Integer
    Private _Descripcion As String
    Private _Expresion As String
    Private _ColumnMapping As String
    Private _ColumnLabel As String
    Private _DataType As Type

    ''' <summary>
    ''' Label, data type, expression and mapping stay Nothing until they are set through their
    ''' properties.
    ''' </summary>
    Public Sub New(ByVal Index As Integer, ByVal Descripcion As String)
        _Index = Index
        _Descripcion = Descripcion
    End Sub

    ''' <summary>
    ''' With this constructor, index stays 0 and description stays Nothing.
    ''' </summary>
    Public Sub New(ByVal ColumnLabel As String, ByVal DataType As Type)
        _ColumnLabel = ColumnLabel
        _DataType = DataType
    End Sub

    ''' <summary>
    ''' Copies index, description and expression from o, while this instance keeps its own label,
    ''' data type and mapping.
    ''' </summary>
    Public Sub Update(o As ColumnProperty)
        ' A Nothing argument leaves every field unchanged instead of raising an error.
        If Not o Is Nothing Then
            _Index = o.Index
            _Descripcion = o.Descripcion
            _Expresion = o.Expresion
        End If
    End Sub

    Public Property Index As Integer
        Set(ByVal value As Integer)
            _Index = value
        End Set
        Get
            Return _Index
        End Get
    End Property


    Public Property Descripcion As String
        Set(ByVal value As String)
            _Descripcion = value
        End Set
        Get
            Return _Descripcion
        End Get
    End Property

    Public Property ColumnMapping As String
        Set(ByVal value As String)
            _ColumnMapping = value
        End Set
        Get
            Return _ColumnMapping
        End Get
    End Property

    Public Property ColumnLabel As String
        Set(ByVal value As String)
            _ColumnLabel = value
        End Set
        Get
            Return _ColumnLabel
        End Get
    End Property

    Public Property Expresion As String
        Set(ByVal value As String)
            _Expresion = value
        End Set
        Get
            Return _Expresion
        End Get
    End Property

    Public Property DataType As Type
        Set(ByVal value As Type)
            _DataType = value
        End Set
        Get
            Return _DataType
        End Get
    End Property

End Class
