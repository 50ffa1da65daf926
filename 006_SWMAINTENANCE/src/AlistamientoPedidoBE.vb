''' <summary>
''' Holds one preparation record and its list of detail lines as plain data, with no behaviour
''' beyond storage. The constructor takes raw column values. Any argument that is Nothing or
''' DBNull.Value is skipped, so its field keeps the default: 0 for the Integer fields and Nothing
''' for the String fields. After construction the properties give unchecked read and write access.
''' Detail lines are DetAlistamientoPedidoBE objects that the caller adds to the Detalle list.
''' </summary>
Public Class AlistamientoPedidoBE
    Private _IdAlistamiento As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _TipoAlistamiento As String
    Private _TipoLocalizacionDestino As String
    Private _IdLocalizacionDestino As Integer
    Private _Estado As String
    ''' <summary>
    ''' Created with the object, so Detalle is an empty list rather than Nothing right after
    ''' construction; the setter below can still replace it with Nothing.
    ''' </summary>
    Private _Detalle As New List(Of DetAlistamientoPedidoBE)

    ''' <summary>
    ''' Arguments are ByRef but never assigned here, so the caller's variables are left unchanged.
    ''' </summary>
    Public Sub New(Optional ByRef IdAlistamiento As Object = Nothing,
                   Optional ByRef IdPropietario As Object = Nothing,
                   Optional ByRef IdAlmacen As Object = Nothing,
                   Optional ByRef TipoAlistamiento As Object = Nothing,
                   Optional ByRef TipoLocalizacionDestino As Object = Nothing,
                   Optional ByRef IdLocalizacionDestino As Object = Nothing,
                   Optional ByRef Estado As Object = Nothing)
        ' Non-null values are converted to the field type at run time. A Decimal 7.5 becomes 8 and
        ' "12" becomes 12. Text that is not a number throws InvalidCastException, and a value
        ' beyond the Integer range throws OverflowException.
        If Not IdAlistamiento Is Nothing Then If Not IdAlistamiento Is DBNull.Value Then _IdAlistamiento = IdAlistamiento
        If Not IdPropietario Is Nothing Then If Not IdPropietario Is DBNull.Value Then _IdPropietario = IdPropietario
        If Not IdAlmacen Is Nothing Then If Not IdAlmacen Is DBNull.Value Then _IdAlmacen = IdAlmacen
        If Not TipoAlistamiento Is Nothing Then If Not TipoAlistamiento Is DBNull.Value Then _TipoAlistamiento = TipoAlistamiento
        If Not TipoLocalizacionDestino Is Nothing Then If Not TipoLocalizacionDestino Is DBNull.Value Then _TipoLocalizacionDestino = TipoLocalizacionDestino
        If Not IdLocalizacionDestino Is Nothing Then If Not IdLocalizacionDestino Is DBNull.Value Then _IdLocalizacionDestino = IdLocalizacionDestino
        If Not Estado Is Nothing Then If Not Estado Is DBNull.Value Then _Estado = Estado
    End Sub

    Public Property IdAlistamiento As Integer
        Get
            Return _IdAlistamiento
        End Get
        Set(ByVal value As Integer)
            _IdAlistamiento = value
        End Set
    End Property

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property IdAlmacen As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property TipoAlistamiento As String
        Get
            Return _TipoAlistamiento
        End Get
        Set(ByVal value As String)
            _TipoAlistamiento = value
        End Set
    End Property

    Public Property TipoLocalizacionDestino As String
        Get
            Return _TipoLocalizacionDestino
        End Get
        Set(ByVal value As String)
            _TipoLocalizacionDestino = value
        End Set
    End Property

    Public Property IdLocalizacionDestino As Integer
        Get
            Return _IdLocalizacionDestino
        End Get
        Set(ByVal value As Integer)
            _IdLocalizacionDestino = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

    Public Property Detalle As List(Of DetAlistamientoPedidoBE)
        Get
            ' Returns the same list instance, so items added through this getter change this
            ' object's detail.
            Return _Detalle
        End Get
        Set(ByVal value As List(Of DetAlistamientoPedidoBE))
            _Detalle = value
        End Set
    End Property

End Class
