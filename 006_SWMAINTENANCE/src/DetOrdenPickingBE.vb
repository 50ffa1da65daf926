''' <summary>
''' Holds one line of a picking order: its ids, quantities (ordered, prepared, dispatched), state,
''' process date, and the linked source pallet, destination pallet, PDP label and location objects.
''' The constructor accepts raw Object values, such as database column values, and skips Nothing and
''' DBNull.Value, so an absent value leaves the field at its type default. The linked objects are
''' never filled by the constructor and must be assigned through their properties afterwards. The
''' string properties that read through Etiqueta, EtiquetaDestino or EtiquetaPdp return String.Empty
''' when the link is missing. HashCodeUbicacion and CompareToRef read Ubicacion and its Pasillo
''' directly, so they need a fully loaded location, and both order lines by aisle order, then
''' column, then height, then depth.
''' </summary>
Public Class DetOrdenPickingBE

    Private _IdDetOrdenPicking As Integer
    Private _IdOrdenPicking As Integer
    Private _IdDetallePedido As Integer
    Private _IdPaleta As Integer
    Private _Cantidad As Double
    Private _Orden As Integer
    Private _Estado As String
    Private _CantidadPreparada As Double
    Private _FechaProceso As Date
    Private _IdPdp As String
    Private _IdPaletaDestino As Integer
    Private _CantidadDespachada As Double
    Private _IdUbicacion As Integer
    Private _IdMovimientoPaleta As Integer
    Private _Etiqueta As PaletaBE
    Private _EtiquetaDestino As PaletaBE
    Private _EtiquetaPdp As EtiquetaPdpBE
    Private _Ubicacion As UbicacionBE

    ''' <summary>
    ''' Every parameter is Object so that values read from a data reader or DataRow can be passed as
    ''' they are. CType then converts each one, and a value that cannot be converted, such as a
    ''' non-numeric string for an Integer field, throws InvalidCastException. Arguments are assigned
    ''' independently, so any subset can be given by name and the rest keep their defaults.
    ''' </summary>
    Public Sub New(Optional ByVal IdDetOrdenPicking As Object = Nothing, Optional ByVal IdOrdenPicking As Object = Nothing, Optional ByVal IdDetallePedido As Object = Nothing, Optional ByVal IdPaleta As Object = Nothing, Optional ByVal Cantidad As Object = Nothing, Optional ByVal Orden As Object = Nothing, Optional ByVal Estado As Object = Nothing, Optional ByVal CantidadPreparada As Object = Nothing, Optional ByVal FechaProceso As Object = Nothing, Optional ByVal IdPdp As Object = Nothing, Optional ByVal IdPaletaDestino As Object = Nothing, Optional ByVal CantidadDespachada As Object = Nothing, Optional ByVal IdUbicacion As Object = Nothing, Optional ByVal IdMovimientoPaleta As Object = Nothing)
        ' Two checks are needed because an omitted argument arrives as Nothing, while a null
        ' database column arrives as DBNull.Value, and CType would fail on DBNull.
        If (IdDetOrdenPicking IsNot Nothing) Then
            If (IdDetOrdenPicking IsNot DBNull.Value) Then
                _IdDetOrdenPicking = CType(IdDetOrdenPicking, Integer)
            End If
        End If
        If (IdOrdenPicking IsNot Nothing) Then
            If (IdOrdenPicking IsNot DBNull.Value) Then
                _IdOrdenPicking = CType(IdOrdenPicking, Integer)
            End If
        End If
        If (IdDetallePedido IsNot Nothing) Then
            If (IdDetallePedido IsNot DBNull.Value) Then
                _IdDetallePedido = CType(IdDetallePedido, Integer)
            End If
        End If
        If (IdPaleta IsNot Nothing) Then
            If (IdPaleta IsNot DBNull.Value) Then
                _IdPaleta = CType(IdPaleta, Integer)
            End If
        End If
        If (Cantidad IsNot Nothing) Then
            If (Cantidad IsNot DBNull.Value) Then
                ' Quantities are Double, so fractional amounts are kept as they are and not
                ' rounded.
                _Cantidad = CType(Cantidad, Double)
            End If
        End If
        If (Orden IsNot Nothing) Then
            If (Orden IsNot DBNull.Value) Then
                _Orden = CType(Orden, Integer)
            End If
        End If
        If (Estado IsNot Nothing) Then
            If (Estado IsNot DBNull.Value) Then
                _Estado = CType(Estado, String)
            End If
        End If
        If (CantidadPreparada IsNot Nothing) Then
            If (CantidadPreparada IsNot DBNull.Value) Then
                _CantidadPreparada = CType(CantidadPreparada, Double)
            End If
        End If
        If (FechaProceso IsNot Nothing) Then
            If (FechaProceso IsNot DBNull.Value) Then
                ' When no date is supplied, FechaProceso keeps the default Date value, not a null,
                ' so callers can only detect "no date" by comparing against that default.
                _FechaProceso = CType(FechaProceso, Date)
            End If
        End If
        If (IdPdp IsNot Nothing) Then
            If (IdPdp IsNot DBNull.Value) Then
                ' IdPdp is stored as text, unlike the other ids, and stays Nothing when absent
                ' rather than becoming zero.
                _IdPdp = CType(IdPdp, String)
            End If
        End If
        If (IdPaletaDestino IsNot Nothing) Then
            If (IdPaletaDestino IsNot DBNull.Value) Then
                _IdPaletaDestino = CType(IdPaletaDestino, Integer)
            End If
        End If
        If (CantidadDespachada IsNot Nothing) Then
            If (CantidadDespachada IsNot DBNull.Value) Then
                _CantidadDespachada = CType(CantidadDespachada, Double)
            End If
        End If
        If (IdUbicacion IsNot Nothing) Then
            If (IdUbicacion IsNot DBNull.Value) Then
                _IdUbicacion = CType(IdUbicacion, Integer)
            End If
        End If
        If (IdMovimientoPaleta IsNot Nothing) Then
            If (IdMovimientoPaleta IsNot DBNull.Value) Then
                _IdMovimientoPaleta = CType(IdMovimientoPaleta, Integer)
            End If
        End If
    End Sub

    Public ReadOnly Property HashCodeUbicacion As String
        Get
            ' Each of the four location numbers is zero-padded to eight digits with "D8", so for
            ' non-negative values of up to eight digits, an ordinal string comparison of two keys
            ' gives the same order as CompareToRef. Example: aisle order 3, column 12, height 1,
            ' depth 0 gives "00000003.00000012.00000001.00000000". Throws if Ubicacion or its
            ' Pasillo is Nothing.
            Return (_Ubicacion.Pasillo.Orden).ToString("D8") & "." & (_Ubicacion.Columna).ToString("D8") & "." & (_Ubicacion.Altura).ToString("D8") & "." & (_Ubicacion.Profundidad).ToString("D8")
        End Get
    End Property

    ''' <summary>
    ''' Compares two lines by location, using the same key order as HashCodeUbicacion: aisle order,
    ''' then column, then height, then depth. The result is -1 when x lies before y on the first
    ''' key that differs, 1 when x lies after y, and 0 when all keys are equal. Both lines need
    ''' Ubicacion and its Pasillo set.
    ''' </summary>
    Public Shared Function CompareToRef(ByVal x As DetOrdenPickingBE, ByVal y As DetOrdenPickingBE) As Integer
        If (x.Ubicacion.Pasillo.Orden <> y.Ubicacion.Pasillo.Orden) Then
            Return If(x.Ubicacion.Pasillo.Orden < y.Ubicacion.Pasillo.Orden, -1, 1)
        Else
            ' Example: x at aisle order 2, column 5 and y at aisle order 2, column 7 have equal
            ' aisle orders, so this test decides, and 5 < 7 returns -1.
            If (x.Ubicacion.Columna <> y.Ubicacion.Columna) Then
                Return If(x.Ubicacion.Columna < y.Ubicacion.Columna, -1, 1)
            Else
                If (x.Ubicacion.Altura <> y.Ubicacion.Altura) Then
                    Return If(x.Ubicacion.Altura < y.Ubicacion.Altura, -1, 1)
                Else
                    ' Depth is the last key, so it needs both tests to return 0 for a full tie;
                    ' the signature fits Comparison(Of DetOrdenPickingBE), so it can be passed to
                    ' List.Sort.
                    Return If(x.Ubicacion.Profundidad < y.Ubicacion.Profundidad, -1, If(x.Ubicacion.Profundidad > y.Ubicacion.Profundidad, 1, 0))
                End If
            End If
        End If
    End Function

    Public Property IdDetOrdenPicking As Integer
        Set(ByVal value As Integer)
            Me._IdDetOrdenPicking = value
        End Set
        Get
            Return _IdDetOrdenPicking
        End Get
    End Property

    Public Property IdOrdenPicking As Integer
        Set(ByVal value As Integer)
            Me._IdOrdenPicking = value
        End Set
        Get
            Return _IdOrdenPicking
        End Get
    End Property

    Public Property IdDetallePedido As Integer
        Set(ByVal value As Integer)
            Me._IdDetallePedido = value
        End Set
        Get
            Return _IdDetallePedido
        End Get
    End Property

    Public Property IdPaleta As Integer
        Set(ByVal value As Integer)
            Me._IdPaleta = value
        End Set
        Get
            Return _IdPaleta
        End Get
    End Property

    Public Property Cantidad As Double
        Set(ByVal value As Double)
            Me._Cantidad = value
        End Set
        Get
            Return _Cantidad
        End Get
    End Property

    Public Property Orden As Integer
        Set(ByVal value As Integer)
            Me._Orden = value
        End Set
        Get
            Return _Orden
        End Get
    End Property

    Public Property Estado As String
        Set(ByVal value As String)
            Me._Estado = value
        End Set
        Get
            Return _Estado
        End Get
    End Property

    Public Property CantidadPreparada As Double
        Set(ByVal value As Double)
            Me._CantidadPreparada = value
        End Set
        Get
            Return _CantidadPreparada
        End Get
    End Property

    Public Property FechaProceso As Date
        Set(ByVal value As Date)
            Me._FechaProceso = value
        End Set
        Get
            Return _FechaProceso
        End Get
    End Property

    Public Property IdPdp As String
        Set(ByVal value As String)
            Me._IdPdp = value
        End Set
        Get
            Return _IdPdp
        End Get
    End Property

    Public Property IdPaletaDestino As Integer
        Set(ByVal value As Integer)
            Me._IdPaletaDestino = value
        End Set
        Get
            Return _IdPaletaDestino
        End Get
    End Property

    Public Property CantidadDespachada As Double
        Set(ByVal value As Double)
            Me._CantidadDespachada = value
        End Set
        Get
            Return _CantidadDespachada
        End Get
    End Property

    Public Property IdUbicacion As Integer
        Set(ByVal value As Integer)
            Me._IdUbicacion = value
        End Set
        Get
            Return _IdUbicacion
        End Get
    End Property

    ''' <summary>
    ''' Must be assigned, with its Pasillo, before HashCodeUbicacion or CompareToRef is used;
    ''' IdUbicacion is a separate field and is not updated when this object is set.
    ''' </summary>
    Public Property Ubicacion As UbicacionBE
        Set(value As UbicacionBE)
            Me._Ubicacion = value
        End Set
        Get
            Return _Ubicacion
        End Get
    End Property

    Public Property IdMovimientoPaleta As Integer
        Set(ByVal value As Integer)
            Me._IdMovimientoPaleta = value
        End Set
        Get
            Return _IdMovimientoPaleta
        End Get
    End Property

    ''' <summary>
    ''' Etiqueta and IdPaleta are independent fields; setting one does not load or change the other.
    ''' </summary>
    Public Property Etiqueta As PaletaBE
        Set(value As PaletaBE)
            _Etiqueta = value
        End Set
        Get
            Return _Etiqueta
        End Get
    End Property

    Public ReadOnly Property CodigoEtiqueta() As String
        Get
            If _Etiqueta IsNot Nothing Then
                Return _Etiqueta.Codigo
            End If

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Checks both the pallet and its product, so a pallet loaded without its product still gives
    ''' String.Empty rather than throwing.
    ''' </summary>
    Public ReadOnly Property ReferenciaProducto() As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.Referencia
                End If
            End If

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The unit code comes from the linked pallet itself, not from a product.
    ''' </summary>
    Public ReadOnly Property UmProducto() As String
        Get
            If _Etiqueta IsNot Nothing Then
                Return _Etiqueta.CodigoUm
            End If

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Returns the pallet's Localizacion as is, so it can still be Nothing if the pallet has none.
    ''' </summary>
    Public ReadOnly Property LocalizacionDescriptor As String
        Get
            If _Etiqueta IsNot Nothing Then
                Return _Etiqueta.Localizacion
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' The destination pallet is kept apart from the source pallet, and it is not linked to
    ''' IdPaletaDestino.
    ''' </summary>
    Public Property EtiquetaDestino As PaletaBE
        Set(value As PaletaBE)
            _EtiquetaDestino = value
        End Set
        Get
            Return _EtiquetaDestino
        End Get
    End Property

    Public ReadOnly Property CodigoEtiquetaDestino() As String
        Get
            If _EtiquetaDestino IsNot Nothing Then
                Return _EtiquetaDestino.Codigo
            End If

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Same two-level check as ReferenciaProducto, but applied to the destination pallet.
    ''' </summary>
    Public ReadOnly Property ReferenciaProductoDestino() As String
        Get
            If _EtiquetaDestino IsNot Nothing Then
                If _EtiquetaDestino.Producto IsNot Nothing Then
                    Return _EtiquetaDestino.Producto.Referencia
                End If
            End If

            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property LocalizacionEtiquetaDestinoDescriptor As String
        Get
            If _EtiquetaDestino IsNot Nothing Then
                Return _EtiquetaDestino.Localizacion
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Independent of IdPdp; assigning this label does not change that id.
    ''' </summary>
    Public Property EtiquetaPdp As EtiquetaPdpBE
        Set(value As EtiquetaPdpBE)
            _EtiquetaPdp = value
        End Set
        Get
            Return _EtiquetaPdp
        End Get
    End Property

    Public ReadOnly Property CodigoPdp As String
        Get
            If _EtiquetaPdp IsNot Nothing Then
                Return _EtiquetaPdp.Codigo
            End If

            Return String.Empty
        End Get
    End Property

End Class
