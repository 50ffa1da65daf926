''' <summary>
''' Holds a container type: id, code, name, weight, volume and almacén id. The constructor accepts
''' each value as an untyped optional argument and copies only values that are neither Nothing nor
''' DBNull.Value. Missing values therefore leave the numbers at 0 and the strings at Nothing. All
''' later access goes through unchecked get/set properties.
''' </summary>
Public Class TipoContenedorBE

#Region "Campos"

    Private _IdTipoC As Integer
    Private _Codigo As String
    Private _Denominacion As String
    ''' <summary>
    ''' A weight of 0 cannot be told apart from a weight that was never supplied, since both leave
    ''' this field at its default. The same holds for _Volumen.
    ''' </summary>
    Private _Peso As Integer
    Private _Volumen As Integer
    Private _IdAlmacen As Integer

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Arguments are positional in the order IdTipoC, Codigo, Denominacion, Peso, Volumen,
    ''' IdAlmacen. Passing only Peso needs the named form Peso:=value or empty placeholders for the
    ''' earlier slots.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoC = Nothing, _
        Optional ByRef Codigo = Nothing, _
        Optional ByRef Denominacion = Nothing, _
        Optional ByRef Peso = Nothing, _
        Optional ByRef Volumen = Nothing, _
        Optional ByRef IdAlmacen = Nothing)
        If IdTipoC IsNot Nothing AndAlso IdTipoC IsNot DBNull.Value Then
            _IdTipoC = IdTipoC
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        ' Peso and Volumen are Integer fields, so a fractional value is rounded to the nearest
        ' integer when assigned, with halves going to the even neighbour. For example, 12.5
        ' becomes 12 and 13.5 becomes 14.
        If Peso IsNot Nothing AndAlso Peso IsNot DBNull.Value Then
            _Peso = Peso
        End If
        If Volumen IsNot Nothing AndAlso Volumen IsNot DBNull.Value Then
            _Volumen = Volumen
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
    ''' <summary> Get / Set de Peso</summary>
    Public Property Peso() As Integer
        Get
            Return _Peso
        End Get
        Set(ByVal value As Integer)
            _Peso = value
        End Set
    End Property
    ''' <summary> Get / Set de Volumen</summary>
    Public Property Volumen() As Integer
        Get
            Return _Volumen
        End Get
        Set(ByVal value As Integer)
            _Volumen = value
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
