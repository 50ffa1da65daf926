''' <summary>
''' Holds one carretilla type record: an integer id, a code, a name and the owning almacén id. The
''' constructor takes untyped optional arguments, so values read straight from a data row can be
''' passed in. Each field is set only when its argument is neither Nothing nor DBNull.Value;
''' otherwise it keeps its default of 0 for the ids and Nothing for the strings. After construction
''' every value is read and changed through plain properties with no checks.
''' </summary>
Public Class TipoCarretillaBE
#Region "Campos"

    Private _IdTipoC As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _IdAlmacen As Integer


#End Region

#Region "Constructor"
    Public Sub New(Optional ByRef IdTipoC = Nothing, _
        Optional ByRef Codigo = Nothing, _
        Optional ByRef Denominacion = Nothing, _
        Optional ByRef IdAlmacen = Nothing)
        ' Each argument is an Object, and assigning it to the Integer field converts it at run
        ' time. A value such as the string "7" becomes 7, while a non-numeric value throws an
        ' InvalidCastException here.
        If IdTipoC IsNot Nothing AndAlso IdTipoC IsNot DBNull.Value Then
            _IdTipoC = IdTipoC
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        If IdAlmacen IsNot Nothing AndAlso IdAlmacen IsNot DBNull.Value Then
            _IdAlmacen = IdAlmacen
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id </summary>
    Public Property IdTipoC() As Integer
        Get
            Return _IdTipoC
        End Get
        Set(ByVal value As Integer)
            _IdTipoC = value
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
    ''' <summary> Get / Set de Denominacion</summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

    ''' <summary> Get / Set de Id Almacen </summary>
    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property

#End Region
End Class
