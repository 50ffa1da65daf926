''' <summary>
''' Holds one relocation order for a pallet: numeric ids and location types for the origin and
''' destination, plus pallet, location and task objects that are attached afterwards through
''' properties. The constructor fills only the scalar fields. It takes each argument as Object and
''' skips Nothing and DBNull.Value, so a missing value leaves 0 or Nothing. Read-only properties
''' then flatten the attached PaletaBE, UbicacionBE and TareasBE into single values. Each returns an
''' empty string or a default value when the object, or an object nested in it, isn't set. Etiqueta,
''' UbicacionDestn, UbicacionOrign and Tarea must be assigned before those derived values carry
''' data.
''' </summary>
Public Class OrdenesReUbicacionBE
    Private _IdOrdenUbicacion As Integer
    ''' <summary>
    ''' Exposed as String but stored as Integer, so each access converts implicitly: setting "42"
    ''' stores 42 and reading gives back "42". Setting text that isn't numeric raises
    ''' InvalidCastException.
    ''' </summary>
    Public Property IdOrdenUbicacion() As String
        Get
            Return _IdOrdenUbicacion
        End Get
        Set(ByVal value As String)
            _IdOrdenUbicacion = value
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


    Private _IdPaleta As Integer
    Public Property IdPaleta() As Integer
        Get
            Return _IdPaleta
        End Get
        Set(ByVal value As Integer)
            _IdPaleta = value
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

    Private _EstadoEtiqueta As String
    ''' <summary>
    ''' Returns the label state stored by the constructor or by this setter. EstadoEtiqueta below is
    ''' a different value: it reads the state live from the attached pallet.
    ''' </summary>
    Public Property EstadoActualEtiqueta() As String
        Get
            Return _EstadoEtiqueta
        End Get
        Set(ByVal value As String)
            _EstadoEtiqueta = value
        End Set
    End Property

    Private _Localizacion As String
    ''' <summary>
    ''' There is no setter, so the constructor's Localizacion argument is the only way to fill this
    ''' value. Without that argument it stays Nothing.
    ''' </summary>
    Public ReadOnly Property Localizacion() As String
        Get
            Return _Localizacion
        End Get
    End Property

    Private _Paleta As PaletaBE
    ''' <summary>
    ''' Holds the pallet that CodigoPaleta, ReferenciaProducto, DescripcionProducto, Stock,
    ''' UnidadMedidad, UbicacionOrigen and EstadoEtiqueta all read from.
    ''' </summary>
    Public Property Etiqueta() As PaletaBE
        Get
            Return _Paleta
        End Get
        Set(ByVal value As PaletaBE)
            _Paleta = value
        End Set
    End Property

    Private _UbicacionDestino As UbicacionBE
    ''' <summary>
    ''' UbicacionDestino returns this object's Descriptor. The LocalizacionDestino string is kept
    ''' separately and is not derived from it.
    ''' </summary>
    Public Property UbicacionDestn() As UbicacionBE
        Get
            Return _UbicacionDestino
        End Get
        Set(ByVal value As UbicacionBE)
            _UbicacionDestino = value
        End Set
    End Property

    Private _UbicacionOrigen As UbicacionBE
    ''' <summary>
    ''' Among the derived properties only TipoUbicacion reads this object. UbicacionOrigen takes the
    ''' pallet's Localizacion instead.
    ''' </summary>
    Public Property UbicacionOrign() As UbicacionBE
        Get
            Return _UbicacionOrigen
        End Get
        Set(ByVal value As UbicacionBE)
            _UbicacionOrigen = value
        End Set
    End Property

    Private _LocalizacionDestino As String
    Public Property LocalizacionDestino() As String
        Get
            Return _LocalizacionDestino
        End Get
        Set(ByVal value As String)
            _LocalizacionDestino = value
        End Set
    End Property

    Private _Tarea As TareasBE
    Public Property Tarea() As TareasBE
        Get
            Return _Tarea
        End Get
        Set(ByVal value As TareasBE)
            _Tarea = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string when no pallet is attached, so reading it never dereferences a
    ''' missing pallet.
    ''' </summary>
    ReadOnly Property CodigoPaleta() As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Codigo
            Else
                Return ""
            End If
        End Get

    End Property

    ''' <summary>
    ''' Checks both the pallet and its Producto. If either is Nothing, control falls through to the
    ''' empty-string return.
    ''' </summary>
    ReadOnly Property ReferenciaProducto() As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta.Producto Is Nothing Then
                    Return _Paleta.Producto.Referencia
                End If
            End If
            Return ""
        End Get

    End Property

    ReadOnly Property DescripcionProducto() As String
        Get
            If Not _Paleta Is Nothing Then
                If Not _Paleta.Producto Is Nothing Then
                    Return _Paleta.Producto.Descripcion
                End If
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Hands back the pallet's Stock as a String, or an empty string when no pallet is attached.
    ''' </summary>
    ReadOnly Property Stock() As String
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
    ''' Walks from the pallet to Producto to UmManejo. AndAlso short-circuits, so UmManejo is read
    ''' only when Producto exists, and any missing link yields an empty string.
    ''' </summary>
    ReadOnly Property UnidadMedidad() As String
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
    ''' Comes from the pallet's own Localizacion, not from UbicacionOrign or the constructor's
    ''' Localizacion argument. These three can therefore hold different text.
    ''' </summary>
    ReadOnly Property UbicacionOrigen() As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Localizacion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses the Descriptor of the UbicacionBE set through UbicacionDestn. The LocalizacionDestino
    ''' string is not consulted.
    ''' </summary>
    ReadOnly Property UbicacionDestino() As String
        Get
            If Not _UbicacionDestino Is Nothing Then
                If Not _UbicacionDestino Is Nothing Then
                    Return _UbicacionDestino.Descriptor
                End If
            End If
            Return ""
        End Get
    End Property

    ReadOnly Property EstadoEtiqueta() As String
        Get
            If Not _Paleta Is Nothing Then
                Return _Paleta.Estado
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives the Tipo of the origin UbicacionBE, which is independent of the TipoLocalizacionOrigen
    ''' string filled by the constructor.
    ''' </summary>
    ReadOnly Property TipoUbicacion() As String
        Get
            If Not _UbicacionOrigen Is Nothing Then
                Return _UbicacionOrigen.Tipo
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returning Nothing from a Date property yields the default Date (Date.MinValue), not a null.
    ''' A missing task therefore reads as that value, and the same holds for HoraInicioTarea and
    ''' HoraFinalTarea.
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
    ''' Gives String.Empty when no task is attached, the same fallback UsuarioTarea uses.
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
    ''' Each optional Object argument is copied only when it is neither Nothing nor DBNull.Value;
    ''' otherwise the field keeps its default, 0 for Integer and Nothing for String. The copy relies
    ''' on implicit conversion. For example, New(IdOrdenUbicacion:=15, IdTarea:=DBNull.Value) leaves
    ''' IdOrdenUbicacion reading "15" and IdTarea at 0. A value that can't convert to the field's
    ''' type raises InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByVal IdOrdenUbicacion As Object = Nothing, Optional ByVal IdTarea As Object = Nothing, Optional ByVal IdPaleta As Object = Nothing, Optional ByVal TipoLocalizacionOrigen As Object = Nothing,
                   Optional ByVal IdLocalizacionOrigen As Object = Nothing, Optional ByVal TipoLocalizacionDestino As Object = Nothing, Optional ByVal IdLocalizacionDestino As Object = Nothing,
                   Optional ByVal Localizacion As Object = Nothing, Optional ByVal LocalizacionDestino As Object = Nothing, Optional ByVal EstadoEtiqueta As Object = Nothing)
        ' Both checks are needed. Nothing means the argument was omitted, while DBNull.Value is
        ' the ADO.NET marker for a null column, and assigning it to an Integer field would throw.
        If Not IdOrdenUbicacion Is Nothing Then
            If Not IdOrdenUbicacion Is DBNull.Value Then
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
        If Not Localizacion Is Nothing Then
            If Not Localizacion Is DBNull.Value Then
                ' This is the only place _Localizacion is written, because the Localizacion
                ' property has no setter.
                Me._Localizacion = Localizacion
            End If
        End If
        If Not LocalizacionDestino Is Nothing Then
            If Not LocalizacionDestino Is DBNull.Value Then
                Me._LocalizacionDestino = LocalizacionDestino
            End If
        End If
        If Not EstadoEtiqueta Is Nothing Then
            If Not EstadoEtiqueta Is DBNull.Value Then
                ' Fills the field read by EstadoActualEtiqueta, not the one behind EstadoEtiqueta,
                ' which comes from the pallet.
                Me._EstadoEtiqueta = EstadoEtiqueta
            End If
        End If
    End Sub
End Class
