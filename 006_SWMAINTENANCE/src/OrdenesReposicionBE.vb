''' <summary>
''' Describes one move between an origin pallet and a destination pallet, with identifiers, location
''' types, locations and a quantity, plus optional references to both pallets and a related task.
''' The constructor fills only the scalar columns from Object arguments, skipping Nothing and
''' DBNull. PaletaOrigen, PaletaDestino and Tarea have to be assigned afterwards. The read-only
''' properties then read through those references to expose pallet code, product, stock, unit and
''' task details flat on this object, each falling back to an empty string, 0 or DateTime.MinValue
''' while its reference is unset.
''' </summary>
Public Class OrdenesReposicionBE

    ''' <summary>
    ''' Filled from the constructor's first argument, IdOrdenTraslado.
    ''' </summary>
    Public Property IdOrdenReposicion() As Integer
    Public Property IdTarea() As Integer
    Public Property IdPaletaOrigen() As Integer
    Public Property TipoLocalizacionOrigen() As String
    Public Property IdLocalizacionOrigen() As Integer
    Public Property LocalizacionPaletaOrigen() As String


    Public Property IdPaletaDestino() As Integer
    Public Property CodigoPaletaDestino() As String
    Public Property TipoLocalizacionDestino() As String
    Public Property IdLocalizacionDestino() As Integer
    Public Property LocalizacionPaletaDestino() As String
    Public Property Cantidad() As Integer

    'Referencias.
    Public Property PaletaOrigen As PaletaBE
    Public Property PaletaDestino As PaletaBE
    Public Property Tarea As TareasBE


    ''' <summary>
    ''' Parameters are ByVal here, unlike the other entity constructors. The assignments write the
    ''' auto-properties' implicit backing fields directly, such as _IdTarea for IdTarea, so they
    ''' bypass the property setters.
    ''' </summary>
    Public Sub New(Optional IdOrdenTraslado As Object = Nothing,
                   Optional IdTarea As Object = Nothing,
                   Optional IdPaletaOrigen As Object = Nothing,
                   Optional TipoLocalizacionOrigen As Object = Nothing,
                   Optional IdLocalizacionOrigen As Object = Nothing,
                   Optional LocalizacionPaletaOrigen As Object = Nothing,
                   Optional IdPaletaDestino As Object = Nothing,
                   Optional CodigoPaletaDestino As Object = Nothing,
                   Optional TipoLocalizacionDestino As Object = Nothing,
                   Optional IdLocalizacionDestino As Object = Nothing,
                   Optional LocalizacionPaletaDestino As Object = Nothing,
                   Optional Cantidad As Object = Nothing)

        ' The first argument lands in _IdOrdenReposicion, and a DBNull leaves the id at 0, just as
        ' omitting it does.
        If IdOrdenTraslado IsNot Nothing Then
            If IdOrdenTraslado IsNot DBNull.Value Then Me._IdOrdenReposicion = CInt(IdOrdenTraslado)
        End If

        If IdTarea IsNot Nothing Then
            If IdTarea IsNot DBNull.Value Then Me._IdTarea = CInt(IdTarea)
        End If

        If IdPaletaOrigen IsNot Nothing Then
            If IdPaletaOrigen IsNot DBNull.Value Then Me._IdPaletaOrigen = CInt(IdPaletaOrigen)
        End If

        If TipoLocalizacionOrigen IsNot Nothing Then
            If TipoLocalizacionOrigen IsNot DBNull.Value Then Me._TipoLocalizacionOrigen = CStr(TipoLocalizacionOrigen)
        End If

        If IdLocalizacionOrigen IsNot Nothing Then
            If IdLocalizacionOrigen IsNot DBNull.Value Then Me._IdLocalizacionOrigen = CInt(IdLocalizacionOrigen)
        End If

        If LocalizacionPaletaOrigen IsNot Nothing Then
            If LocalizacionPaletaOrigen IsNot DBNull.Value Then Me._LocalizacionPaletaOrigen = CStr(LocalizacionPaletaOrigen)
        End If

        If IdPaletaDestino IsNot Nothing Then
            If IdPaletaDestino IsNot DBNull.Value Then Me._IdPaletaDestino = CInt(IdPaletaDestino)
        End If

        If CodigoPaletaDestino IsNot Nothing Then
            If CodigoPaletaDestino IsNot DBNull.Value Then Me._CodigoPaletaDestino = CStr(CodigoPaletaDestino)
        End If

        If TipoLocalizacionDestino IsNot Nothing Then
            If TipoLocalizacionDestino IsNot DBNull.Value Then Me._TipoLocalizacionDestino = CStr(TipoLocalizacionDestino)
        End If

        If IdLocalizacionDestino IsNot Nothing Then
            If IdLocalizacionDestino IsNot DBNull.Value Then Me._IdLocalizacionDestino = CInt(IdLocalizacionDestino)
        End If

        If LocalizacionPaletaDestino IsNot Nothing Then
            If LocalizacionPaletaDestino IsNot DBNull.Value Then Me._LocalizacionPaletaDestino = CStr(LocalizacionPaletaDestino)
        End If

        ' CInt rounds halves to even, so a Decimal 7.5 gives 8 and 6.5 gives 6, while non-numeric
        ' text throws InvalidCastException.
        If Cantidad IsNot Nothing Then
            If Cantidad IsNot DBNull.Value Then Me._Cantidad = CInt(Cantidad)
        End If

    End Sub

    Public ReadOnly Property CodigoPaletaOrigen() As String
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                Return Me._PaletaOrigen.Codigo
            End If
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property DescripcionProducto() As String
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                Return Me._PaletaOrigen.ProductoDescriptor
            End If
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Stock is turned into text with CStr so it can be shown as a string. With no origin pallet,
    ''' the result is an empty string, not "0".
    ''' </summary>
    Public ReadOnly Property StockPaletaOrigen() As String
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                Return CStr(Me._PaletaOrigen.Stock)
            End If
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property StockDisponiblePaletaOrigen() As String
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                Return CStr(Me._PaletaOrigen.StockDisponible)
            End If
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Both the pallet and its Producto must be set. If either is Nothing, the result is 0, which
    ''' callers cannot tell apart from a real unit id of 0.
    ''' </summary>
    Public ReadOnly Property IdUnidadMedidadPaletaOrigen() As Integer
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                If Me._PaletaOrigen.Producto IsNot Nothing Then
                    Return Me._PaletaOrigen.Producto.IdUmManejo
                End If
            End If
            Return 0
        End Get
    End Property

    Public ReadOnly Property IdUnidadMedidadPaletaDestino() As Integer
        Get
            If Me._PaletaDestino IsNot Nothing Then
                If Me._PaletaDestino.Producto IsNot Nothing Then
                    Return Me._PaletaDestino.Producto.IdUmManejo
                End If
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Reads CodigoUm from the pallet itself, whereas the unit id properties above go through the
    ''' pallet's Producto.
    ''' </summary>
    Public ReadOnly Property UnidadMedidadPaletaOrigen() As String
        Get
            If Me._PaletaOrigen IsNot Nothing Then
                Return Me._PaletaOrigen.CodigoUm
            End If
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Return Nothing on a DateTime yields DateTime.MinValue, so an unset Tarea reads as that date
    ''' rather than as an absent value. HoraInicioTarea and HoraFinalTarea behave the same way.
    ''' </summary>
    Public ReadOnly Property FechaCreacionTarea() As DateTime
        Get
            If Me._Tarea IsNot Nothing Then
                Return Me._Tarea.FechaCreacion
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property HoraInicioTarea() As DateTime
        Get
            If Me._Tarea IsNot Nothing Then
                Return Me._Tarea.HoraInicio
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property HoraFinalTarea() As DateTime
        Get
            If Me._Tarea IsNot Nothing Then
                Return Me._Tarea.HoraFinal
            End If
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' Returns whatever the task holds, and the empty-string fallback applies only while Tarea is
    ''' Nothing. UsuarioTarea follows the same rule.
    ''' </summary>
    Public ReadOnly Property EstadoTarea() As String
        Get
            If Me._Tarea IsNot Nothing Then
                Return Me._Tarea.Estado
            End If
            Return String.Empty
        End Get
    End Property


    Public ReadOnly Property UsuarioTarea() As String
        Get
            If Me._Tarea IsNot Nothing Then
                Return Me._Tarea.Usuario
            End If
            Return String.Empty
        End Get
    End Property
End Class
