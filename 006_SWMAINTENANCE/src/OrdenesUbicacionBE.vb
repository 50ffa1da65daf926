''' <summary>
''' Holds one placement order for a pallet: ids, location types and an origin location text as
''' auto-implemented properties, plus pallet, origin and destination location, and task objects
''' attached afterwards. The constructor takes optional Object values, skips Nothing and
''' DBNull.Value, and writes straight into the fields behind those properties. Read-only properties
''' flatten the attached objects into text or dates. Each returns an empty string, String.Empty or
''' the default Date when a link is missing, so the objects must be assigned before those values are
''' read.
''' </summary>
Public Class OrdenesUbicacionBE
    ''' <summary>
    ''' VB declares an implicit private field _IdOrdenUbicacion for this auto-implemented property,
    ''' and the constructor writes to that field directly. The same pattern applies to the
    ''' properties below.
    ''' </summary>
    Public Property IdOrdenUbicacion As Integer
    Public Property IdTarea As Integer
    Public Property IdPaleta As Integer
    Public Property TipoLocalizacionOrigen As String
    Public Property IdLocalizacionOrigen As Integer
    Public Property TipoLocalizacionDestino As String
    Public Property IdLocalizacionDestino As Integer
    ''' <summary>
    ''' Stored text from the constructor. The UbicacionOrigen property does not return it; that
    ''' property reads the attached pallet's Localizacion instead.
    ''' </summary>
    Public Property LocalizacionOrigen As String
    Private _EstadoEtiqueta As String
    ''' <summary>
    ''' Each optional Object argument is copied only when it is neither Nothing nor DBNull.Value,
    ''' and otherwise its property keeps 0 or Nothing. For example, New(IdOrdenUbicacion:=8,
    ''' IdPaleta:=DBNull.Value) leaves IdOrdenUbicacion 8 and IdPaleta 0. A value that can't convert
    ''' to Integer raises InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByVal IdOrdenUbicacion As Object = Nothing, Optional ByVal IdTarea As Object = Nothing,
                   Optional ByVal IdPaleta As Object = Nothing, Optional ByVal TipoLocalizacionOrigen As Object = Nothing,
                   Optional ByVal IdLocalizacionOrigen As Object = Nothing, Optional ByVal TipoLocalizacionDestino As Object = Nothing,
                   Optional ByVal IdLocalizacionDestino As Object = Nothing, Optional ByVal LocalizacionOrigen As Object = Nothing,
                   Optional ByVal LocalizacionDestino As Object = Nothing, Optional ByVal EstadoEtiqueta As Object = Nothing)
        If Not IdOrdenUbicacion Is Nothing Then
            If Not IdOrdenUbicacion Is DBNull.Value Then
                ' Writing the implicit backing field has the same effect as setting the
                ' IdOrdenUbicacion property.
                Me._IdOrdenUbicacion = IdOrdenUbicacion
            End If
        End If
        If Not IdTarea Is Nothing Then
            If Not IdTarea Is DBNull.Value Then
                Me._IdTarea = IdTarea
            End If
        End If
        If Not IdPaleta Is Nothing Then
            If Not IdPaleta Is DBNull.Value Then
                Me._IdPaleta = IdPaleta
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
        If Not LocalizacionOrigen Is Nothing Then
            If Not LocalizacionOrigen Is DBNull.Value Then
                Me._LocalizacionOrigen = LocalizacionOrigen
            End If
        End If
        If Not LocalizacionDestino Is Nothing Then
            If Not LocalizacionDestino Is DBNull.Value Then
                ' LocalizacionDestino is an ordinary property declared further down, so this
                ' writes its explicit field _LocalizacionDestino.
                Me._LocalizacionDestino = LocalizacionDestino
            End If
        End If
        If Not EstadoEtiqueta Is Nothing Then
            If Not EstadoEtiqueta Is DBNull.Value Then
                Me._EstadoEtiqueta = EstadoEtiqueta
            End If
        End If
    End Sub

    Private _Paleta As PaletaBE
    ''' <summary>
    ''' Declared without an access modifier, so it is Public, like the other properties here that
    ''' omit one. It holds the pallet that every pallet-derived property below reads.
    ''' </summary>
    Property Etiqueta() As PaletaBE
        Get
            Return _Paleta
        End Get
        Set(ByVal value As PaletaBE)
            _Paleta = value
        End Set
    End Property

    Private _UbicacionDestino As UbicacionBE
    Property UbicacionDestn() As UbicacionBE
        Get
            Return _UbicacionDestino
        End Get
        Set(ByVal value As UbicacionBE)
            _UbicacionDestino = value
        End Set
    End Property

    Private _UbicacionOrigen As UbicacionBE
    ''' <summary>
    ''' Among the derived properties only TipoUbicacion reads this origin location.
    ''' </summary>
    Property UbicacionOrign() As UbicacionBE
        Get
            Return _UbicacionOrigen
        End Get
        Set(ByVal value As UbicacionBE)
            _UbicacionOrigen = value
        End Set
    End Property

    Private _LocalizacionDestino As String
    Property LocalizacionDestino() As String
        Get
            Return _LocalizacionDestino
        End Get
        Set(ByVal value As String)
            _LocalizacionDestino = value
        End Set
    End Property

    Private _CodigoPasillo As String

    Private _Altura As Integer

    Private _Columna As Integer

    Private _Profundidad As Integer


    Private _Tarea As TareasBE
    Property Tarea() As TareasBE
        Get
            Return _Tarea
        End Get
        Set(ByVal value As TareasBE)
            _Tarea = value
        End Set
    End Property

    ReadOnly Property CodigoPaleta As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Codigo
            Else
                Return ""
            End If
        End Get

    End Property

    ''' <summary>
    ''' Checks the pallet and then its Producto. If either is Nothing, control falls through to the
    ''' empty-string return.
    ''' </summary>
    ReadOnly Property ReferenciaProducto As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta.Producto Is Nothing Then
                    Return _Paleta.Producto.Referencia
                End If
            End If
            Return ""
        End Get

    End Property

    ReadOnly Property DescripcionProducto As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta.Producto Is Nothing Then
                    Return _Paleta.Producto.Descripcion
                End If
            End If
            Return ""
        End Get
    End Property

    ReadOnly Property Stock As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta Is Nothing Then
                    Return _Paleta.Stock
                End If
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' AndAlso short-circuits, so UmManejo is read only when Producto exists. Any missing link in
    ''' the chain from pallet to Producto to UmManejo gives "".
    ''' </summary>
    ReadOnly Property UnidadMedidad As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta.Producto Is Nothing AndAlso Not _Paleta.Producto.UmManejo Is Nothing Then
                    Return _Paleta.Producto.UmManejo.Codigo
                End If
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Reads the pallet's Localizacion, not the LocalizacionOrigen property or UbicacionOrign, so
    ''' these can disagree.
    ''' </summary>
    ReadOnly Property UbicacionOrigen As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Localizacion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives the Descriptor of the UbicacionBE from UbicacionDestn, or "" when none is set. The
    ''' LocalizacionDestino string is separate.
    ''' </summary>
    ReadOnly Property UbicacionDestino As String
        Get
            If Not _UbicacionDestino Is Nothing Then
                If Not _UbicacionDestino Is Nothing Then
                    Return _UbicacionDestino.Descriptor
                End If
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Takes the state from the attached pallet and is empty without one.
    ''' </summary>
    ReadOnly Property EstadoEtiqueta As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Estado
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives the Tipo of the UbicacionBE set through UbicacionOrign, independent of the
    ''' TipoLocalizacionOrigen string.
    ''' </summary>
    ReadOnly Property TipoUbicacion As String
        Get
            If Not _UbicacionOrigen Is Nothing Then
                Return _UbicacionOrigen.Tipo
            Else
                Return ""
            End If
        End Get
    End Property


    ''' <summary>
    ''' Returning Nothing from a Date property yields Date.MinValue, so a missing task reads as that
    ''' value. The start and end hour properties behave the same way.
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

End Class
