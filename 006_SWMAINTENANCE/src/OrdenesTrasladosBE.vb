''' <summary>
''' Holds one transfer order between two pallets: ids of the task, the origin and destination
''' pallets and locations, their location texts and a Double quantity. Optional PaletaOrigen,
''' PaletaDestino and Tarea objects are attached afterwards through properties. The constructor
''' fills only the scalar values. It takes each as Object and skips Nothing and DBNull.Value,
''' leaving 0, 0.0 or Nothing in their place. Read-only properties flatten the attached objects into
''' display values. Most of them read the origin pallet, and each falls back to String.Empty, 0 or
''' the default Date when its object is missing. The objects must be assigned before those derived
''' values carry data.
''' </summary>
Public Class OrdenesTrasladosBE
    Private _IdOrdenTraslado As Integer
    Public Property IdOrdenTraslado() As Integer
        Get
            Return _IdOrdenTraslado
        End Get
        Set(ByVal value As Integer)
            _IdOrdenTraslado = value
        End Set
    End Property

    Private _IdTarea As Integer
    Public Property IdTarea() As Integer
        Get
            Return _IdTarea
        End Get
        Set(ByVal value As Integer)
            _IdTarea = value
        End Set
    End Property


    Private _IdPaletaOrigen As Integer
    Public Property IdPaletaOrigen() As Integer
        Get
            Return _IdPaletaOrigen
        End Get
        Set(ByVal value As Integer)
            _IdPaletaOrigen = value
        End Set
    End Property


    Private _TipoLocalizacionOrigen As String
    Public Property TipoLocalizacionOrigen() As String
        Get
            Return _TipoLocalizacionOrigen
        End Get
        Set(ByVal value As String)
            _TipoLocalizacionOrigen = value
        End Set
    End Property


    Private _IdLocalizacionOrigen As Integer
    Public Property IdLocalizacionOrigen() As Integer
        Get
            Return _IdLocalizacionOrigen
        End Get
        Set(ByVal value As Integer)
            _IdLocalizacionOrigen = value
        End Set
    End Property

    ''' <summary>
    ''' Location text of the origin pallet as supplied to the constructor. It is stored
    ''' independently of PaletaOrigen and isn't refreshed from it.
    ''' </summary>
    Private _LocalizacionPaletaOrigen As String
    Public Property LocalizacionPaletaOrigen() As String
        Get
            Return _LocalizacionPaletaOrigen
        End Get
        Set(ByVal value As String)
            _LocalizacionPaletaOrigen = value
        End Set
    End Property

    Private _IdPaletaDestino As Integer
    ''' <summary>
    ''' Holds only the id. Setting it does not load or replace PaletaDestino, and this class does
    ''' not keep the two in step.
    ''' </summary>
    Public Property IdpaletaDestino() As Integer
        Get
            Return _IdPaletaDestino
        End Get
        Set(ByVal value As Integer)
            _IdPaletaDestino = value
        End Set
    End Property

    Private _CodigoPaletaDestino As String
    ''' <summary>
    ''' Unlike CodigoPaletaOrigen, which is read from PaletaOrigen, this is a stored string. The
    ''' constructor has no argument for it, so it stays Nothing until set here.
    ''' </summary>
    Public Property CodigoPaletaDestino() As String
        Get
            Return _CodigoPaletaDestino
        End Get
        Set(ByVal value As String)
            _CodigoPaletaDestino = value
        End Set
    End Property


    Private _TipoLocalizacionDestino As String
    Public Property TipoLocalizacionDestino() As String
        Get
            Return _TipoLocalizacionDestino
        End Get
        Set(ByVal value As String)
            _TipoLocalizacionDestino = value
        End Set
    End Property


    Private _IdLocalizacionDestino As Integer
    Public Property IdLocalizacionDestino() As Integer
        Get
            Return _IdLocalizacionDestino
        End Get
        Set(ByVal value As Integer)
            _IdLocalizacionDestino = value
        End Set
    End Property

    Private _LocalizacionPaletaDestino As String
    Public Property LocalizacionPaletaDestino() As String
        Get
            Return _LocalizacionPaletaDestino
        End Get
        Set(ByVal value As String)
            _LocalizacionPaletaDestino = value
        End Set
    End Property

    ''' <summary>
    ''' A Double filled by implicit conversion in the constructor; for example, an Integer 4 becomes
    ''' 4.0.
    ''' </summary>
    Private _Cantidad As Double
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property

    Private _PaletaOrigen As PaletaBE
    ''' <summary>
    ''' The origin pallet is the source for the origin code, description, stock, available stock and
    ''' unit values below. Each returns its fallback while this is Nothing.
    ''' </summary>
    Public Property PaletaOrigen As PaletaBE
        Get
            Return _PaletaOrigen
        End Get
        Set(ByVal Value As PaletaBE)
            _PaletaOrigen = Value
        End Set
    End Property

    Private _PaletaDestino As PaletaBE
    ''' <summary>
    ''' Among the derived properties only IdUnidadMedidadPaletaDestino reads this destination
    ''' pallet.
    ''' </summary>
    Public Property PaletaDestino As PaletaBE
        Get
            Return _PaletaDestino
        End Get
        Set(ByVal Value As PaletaBE)
            _PaletaDestino = Value
        End Set
    End Property


    Private _Tarea As TareasBE
    ''' <summary>
    ''' Feeds the five task properties at the end of the class, each of which falls back when this
    ''' is Nothing.
    ''' </summary>
    Public Property Tarea As TareasBE
        Get
            Return _Tarea
        End Get
        Set(ByVal Value As TareasBE)
            _Tarea = Value
        End Set
    End Property

    ReadOnly Property CodigoPaletaOrigen As String
        Get
            If Not _PaletaOrigen Is Nothing Then
                Return _PaletaOrigen.Codigo
            Else
                Return String.Empty
            End If
        End Get

    End Property

    ''' <summary>
    ''' Uses the pallet's ProductoDescriptor directly rather than walking Producto, so only the
    ''' origin pallet itself must be present. Without it the result is String.Empty.
    ''' </summary>
    ReadOnly Property DescripcionProducto As String
        Get
            If Not _PaletaOrigen Is Nothing Then
                Return _PaletaOrigen.ProductoDescriptor
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' The total stock here and the available stock below are both returned as String from the
    ''' origin pallet. Each gives String.Empty when there is no origin pallet.
    ''' </summary>
    ReadOnly Property StockPaletaOrigen As String
        Get
            If Not _PaletaOrigen Is Nothing Then
                Return _PaletaOrigen.Stock
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ReadOnly Property StockDisponiblePaletaOrigen As String
        Get
            If Not _PaletaOrigen Is Nothing Then
                Return _PaletaOrigen.StockDisponible
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when the origin pallet or its Producto is missing, so a broken link and a stored
    ''' unit id of 0 look the same.
    ''' </summary>
    ReadOnly Property IdUnidadMedidadPaletaOrigen As Integer
        Get
            If Not _PaletaOrigen Is Nothing Then
                If Not _PaletaOrigen.Producto Is Nothing Then
                    Return _PaletaOrigen.Producto.IdUmManejo
                End If
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Follows the same rule for the destination pallet. Comparing it with
    ''' IdUnidadMedidadPaletaOrigen reports a match (0 = 0) when both pallets are absent.
    ''' </summary>
    ReadOnly Property IdUnidadMedidadPaletaDestino As Integer
        Get
            If Not _PaletaDestino Is Nothing Then
                If Not _PaletaDestino.Producto Is Nothing Then
                    Return _PaletaDestino.Producto.IdUmManejo
                End If
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Reads CodigoUm straight from the pallet, not through Producto, so a pallet without a
    ''' Producto still yields whatever CodigoUm holds.
    ''' </summary>
    ReadOnly Property UnidadMedidadPaletaOrigen As String
        Get
            If Not _PaletaOrigen Is Nothing Then
                Return _PaletaOrigen.CodigoUm
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returning Nothing from a Date property gives Date.MinValue, so a missing task reads as that
    ''' value rather than as a null. The start and end hour properties behave the same way.
    ''' </summary>
    ReadOnly Property FechaCreacionTarea() As Date
        Get
            If Not _Tarea Is Nothing Then
                Return _Tarea.FechaCreacion
            Else
                Return Nothing
            End If
        End Get

    End Property

    ReadOnly Property HoraInicioTarea() As Date
        Get
            If Not _Tarea Is Nothing Then
                Return _Tarea.HoraInicio
            Else
                Return Nothing
            End If
        End Get

    End Property
    ReadOnly Property HoraFinalTarea() As Date
        Get
            If Not _Tarea Is Nothing Then
                Return _Tarea.HoraFinal
            Else
                Return Nothing
            End If
        End Get

    End Property

    ''' <summary>
    ''' Gives String.Empty when no task is attached, and UsuarioTarea does likewise.
    ''' </summary>
    ReadOnly Property EstadoTarea() As String
        Get
            If Not _Tarea Is Nothing Then
                Return _Tarea.Estado
            Else
                Return String.Empty
            End If
        End Get

    End Property

    ReadOnly Property UsuarioTarea() As String
        Get
            If Not _Tarea Is Nothing Then
                Return _Tarea.Usuario
            Else
                Return String.Empty
            End If
        End Get

    End Property

    ''' <summary>
    ''' Every argument is an optional Object that is copied only when it is neither Nothing nor
    ''' DBNull.Value. The pallet and task objects and CodigoPaletaDestino are not set here. For
    ''' example, New(7, 3, 100, Cantidad:=DBNull.Value) gives IdOrdenTraslado 7, IdTarea 3,
    ''' IdPaletaOrigen 100 and Cantidad 0.
    ''' </summary>
    Public Sub New(Optional ByVal IdOrdenTraslado As Object = Nothing, Optional ByVal IdTarea As Object = Nothing, Optional ByVal IdPaletaOrigen As Object = Nothing, Optional ByVal TipoLocalizacionOrigen As Object = Nothing,
                   Optional ByVal IdLocalizacionOrigen As Object = Nothing, Optional ByVal LocalizacionPaletaOrigen As Object = Nothing, Optional ByVal IdpaletaDestino As Object = Nothing, Optional ByVal TipoLocalizacionDestino As Object = Nothing,
                    Optional ByVal IdLocalizacionDestino As Object = Nothing, Optional ByVal LocalizacionPaletaDestino As Object = Nothing, Optional Cantidad As Object = Nothing)
        ' Nothing marks an omitted argument and DBNull.Value a null column value. Both must be
        ' skipped, because converting DBNull.Value to Integer or Double raises
        ' InvalidCastException.
        If Not IdOrdenTraslado Is Nothing Then
            If Not IdOrdenTraslado Is DBNull.Value Then
                Me._IdOrdenTraslado = IdOrdenTraslado
            End If
        End If
        If Not IdTarea Is Nothing Then
            If Not IdTarea Is DBNull.Value Then
                Me._IdTarea = IdTarea
            End If
        End If
        If Not IdPaletaOrigen Is Nothing Then
            If Not IdPaletaOrigen Is DBNull.Value Then
                Me._IdPaletaOrigen = IdPaletaOrigen
            End If
        End If
        If Not TipoLocalizacionOrigen Is Nothing Then
            If Not TipoLocalizacionOrigen Is DBNull.Value Then
                Me._TipoLocalizacionOrigen = TipoLocalizacionOrigen
            End If
        End If
        If Not IdLocalizacionOrigen Is Nothing Then
            If Not IdLocalizacionOrigen Is DBNull.Value Then
                Me._IdLocalizacionOrigen = IdLocalizacionOrigen
            End If
        End If
        If Not LocalizacionPaletaOrigen Is Nothing Then
            If Not LocalizacionPaletaOrigen Is DBNull.Value Then
                Me._LocalizacionPaletaOrigen = LocalizacionPaletaOrigen
            End If
        End If
        If Not IdpaletaDestino Is Nothing Then
            If Not IdpaletaDestino Is DBNull.Value Then
                ' The lower-case parameter IdpaletaDestino lands in _IdPaletaDestino, the field
                ' behind the IdpaletaDestino property.
                Me._IdPaletaDestino = IdpaletaDestino
            End If
        End If
        If Not TipoLocalizacionDestino Is Nothing Then
            If Not TipoLocalizacionDestino Is DBNull.Value Then
                Me._TipoLocalizacionDestino = TipoLocalizacionDestino
            End If
        End If
        If Not IdLocalizacionDestino Is Nothing Then
            If Not IdLocalizacionDestino Is DBNull.Value Then
                Me._IdLocalizacionDestino = IdLocalizacionDestino
            End If
        End If
        If Not LocalizacionPaletaDestino Is Nothing Then
            If Not LocalizacionPaletaDestino Is DBNull.Value Then
                Me._LocalizacionPaletaDestino = LocalizacionPaletaDestino
            End If
        End If
        If Not Cantidad Is Nothing Then
            If Not Cantidad Is DBNull.Value Then
                ' Converts implicitly to Double, so an integer or decimal column value is accepted
                ' as it stands.
                Me._Cantidad = Cantidad
            End If
        End If
    End Sub

End Class
