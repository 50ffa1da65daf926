Imports System.Data.Common

''' <summary>
''' Customer order header. Cliente, LocalizacionCliente and TipoPedido are attached after
''' construction. Detalle holds the order lines.
''' </summary>
Public Class PedidoBE
    ''' <summary>
    ''' Backing fields keep the type defaults (0, Nothing, #1/1/0001#) until the constructor or a
    ''' setter writes them; the two line counts and the attached objects are declared further down.
    ''' </summary>
    Private _IdPedido As Integer
    Private _Documento As String
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _IdCliente As Integer
    Private _Fecha As Date
    Private _FechaPrevistaEntrega As Date
    Private _IdLocalizacionCliente As Integer
    Private _IdTipoPedido As Integer
    Private _Estado As String
    Private _FechaAlistamiento As Date
    Private _FechaEntrega As Date
    Private _IdReferencia As Integer
    Private _CreadoPor As String
    Private _FechaCreacion As Date
    Private _ModificadoPor As String
    Private _FechaModificacion As Date
    ''' <summary>
    ''' The parameters have no type. Nothing and DBNull.Value are skipped, leaving 0, Nothing or
    ''' #1/1/0001#. Positional callers must keep the order: LineasPedido and LineasReservadas sit
    ''' between Estado and FechaAlistamiento.
    ''' </summary>
    Public Sub New(Optional IdPedido = Nothing, Optional ByVal Documento = Nothing, Optional ByVal IdPropietario = Nothing,
                   Optional ByVal IdAlmacen = Nothing, Optional ByVal IdCliente = Nothing, Optional ByVal Fecha = Nothing,
                   Optional ByVal FechaPrevistaEntrega = Nothing, Optional ByVal IdLocalizacionCliente = Nothing,
                   Optional ByVal IdTipoPedido = Nothing, Optional ByVal Estado = Nothing, Optional ByVal LineasPedido = Nothing,
                   Optional ByVal LineasReservadas = Nothing, Optional ByVal FechaAlistamiento = Nothing,
                   Optional ByVal FechaEntrega = Nothing, Optional ByVal IdReferencia = Nothing,
                   Optional ByVal CreadoPor = Nothing, Optional ByVal FechaCreacion = Nothing,
                   Optional ByVal ModificadoPor = Nothing, Optional ByVal FechaModificacion = Nothing)
        ' Each nested If assigns only when the argument is neither Nothing nor DBNull.Value, so a
        ' database row can be passed field by field. The parameters are Object, so the assignment
        ' converts at run time: a Decimal 7.5 becomes 8 and 6.5 becomes 6 (round half to even),
        ' the string "12" becomes 12, and text that is not a number throws InvalidCastException.
        If IdPedido IsNot Nothing Then If IdPedido IsNot DBNull.Value Then _IdPedido = IdPedido
        ' A non-string argument is converted to its text, so a numeric 123 is stored as "123".
        If Documento IsNot Nothing Then If Documento IsNot DBNull.Value Then _Documento = Documento
        If IdPropietario IsNot Nothing Then If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        If IdAlmacen IsNot Nothing Then If IdAlmacen IsNot DBNull.Value Then _IdAlmacen = IdAlmacen
        If IdCliente IsNot Nothing Then If IdCliente IsNot DBNull.Value Then _IdCliente = IdCliente
        ' A string argument is parsed as a date under the current culture, so the same text can
        ' give different dates on differently configured machines; a Date value is stored as is.
        If Fecha IsNot Nothing Then If Fecha IsNot DBNull.Value Then _Fecha = Fecha
        If FechaPrevistaEntrega IsNot Nothing Then If FechaPrevistaEntrega IsNot DBNull.Value Then _FechaPrevistaEntrega = FechaPrevistaEntrega
        If IdLocalizacionCliente IsNot Nothing Then If IdLocalizacionCliente IsNot DBNull.Value Then _IdLocalizacionCliente = IdLocalizacionCliente
        If IdTipoPedido IsNot Nothing Then If IdTipoPedido IsNot DBNull.Value Then _IdTipoPedido = IdTipoPedido
        ' An empty string is not skipped: only Nothing and DBNull.Value leave Estado as Nothing,
        ' so "" and Nothing remain distinct states.
        If Estado IsNot Nothing Then If Estado IsNot DBNull.Value Then _Estado = Estado
        ' These two counts have no setter, so this constructor is the only place they are filled.
        If LineasPedido IsNot Nothing Then If LineasPedido IsNot DBNull.Value Then _LineasPedido = LineasPedido
        ' Nothing here compares this count with LineasPedido or with Detalle, so both counts are
        ' stored exactly as given.
        If LineasReservadas IsNot Nothing Then If LineasReservadas IsNot DBNull.Value Then _LineasReservadas = LineasReservadas
        If FechaAlistamiento IsNot Nothing Then If FechaAlistamiento IsNot DBNull.Value Then _FechaAlistamiento = FechaAlistamiento
        If FechaEntrega IsNot Nothing Then If FechaEntrega IsNot DBNull.Value Then _FechaEntrega = FechaEntrega
        ' IdReferencia goes through the same integer conversion as IdPedido; a skipped value reads
        ' as 0 and cannot be told apart from a real 0.
        If IdReferencia IsNot Nothing Then If IdReferencia IsNot DBNull.Value Then _IdReferencia = IdReferencia
        If CreadoPor IsNot Nothing Then If CreadoPor IsNot DBNull.Value Then _CreadoPor = CreadoPor
        ' A skipped date reads as #1/1/0001#. Code testing for a missing date must compare against
        ' Date.MinValue, not Nothing.
        If FechaCreacion IsNot Nothing Then If FechaCreacion IsNot DBNull.Value Then _FechaCreacion = FechaCreacion
        If ModificadoPor IsNot Nothing Then If ModificadoPor IsNot DBNull.Value Then _ModificadoPor = ModificadoPor
        If FechaModificacion IsNot Nothing Then If FechaModificacion IsNot DBNull.Value Then _FechaModificacion = FechaModificacion
    End Sub
    ''' <summary>
    ''' The public properties store and return their values with no validation, and writing one does
    ''' not update ModificadoPor or FechaModificacion, so the caller must set those audit fields
    ''' itself.
    ''' </summary>
    Public Property IdPedido As Integer
        Get
            Return _IdPedido
        End Get
        Set(ByVal value As Integer)
            _IdPedido = value
        End Set
    End Property
    Public Property Documento As String
        Get
            Return _Documento
        End Get
        Set(ByVal value As String)
            _Documento = value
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
    ''' <summary>
    ''' IdCliente is independent of the Cliente object; ClienteDescriptor reads only the object, so
    ''' changing this id alone does not change the displayed client.
    ''' </summary>
    Public Property IdCliente As Integer
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As Integer)
            _IdCliente = value
        End Set
    End Property
    Public Property Fecha As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Date)
            _Fecha = value
        End Set
    End Property
    Public Property FechaAlistamiento As Date
        Get
            Return _FechaAlistamiento
        End Get
        Set(value As Date)
            _FechaAlistamiento = value
        End Set
    End Property
    Public Property IdReferencia As Integer
        Get
            Return _IdReferencia
        End Get
        Set(value As Integer)
            _IdReferencia = value
        End Set
    End Property
    ''' <summary>
    ''' Represents the pedido delivery date
    ''' </summary>
    Public Property FechaEntrega As Date
        Get
            Return _FechaEntrega
        End Get
        Set(ByVal value As Date)
            _FechaEntrega = value
        End Set
    End Property
    ''' <summary>
    ''' FechaPrevistaEntrega and FechaEntrega are stored separately and never compared, so a
    ''' delivery dated before the planned date, or a planned date left at #1/1/0001#, is accepted.
    ''' </summary>
    Public Property FechaPrevistaEntrega As Date
        Get
            Return _FechaPrevistaEntrega
        End Get
        Set(ByVal value As Date)
            _FechaPrevistaEntrega = value
        End Set
    End Property
    ''' <summary>
    ''' Only the id is kept here; it is not linked to the LocalizacionCliente object, so changing
    ''' one leaves the other, and LocalizacionDescriptor, unchanged.
    ''' </summary>
    Public Property IdLocalizacionCliente As Integer
        Get
            Return _IdLocalizacionCliente
        End Get
        Set(ByVal value As Integer)
            _IdLocalizacionCliente = value
        End Set
    End Property
    ''' <summary>
    ''' IdTipoPedido and the TipoPedido object are set separately; TipoPedidoDescriptor reads only
    ''' the object.
    ''' </summary>
    Public Property IdTipoPedido As Integer
        Get
            Return _IdTipoPedido
        End Get
        Set(ByVal value As Integer)
            _IdTipoPedido = value
        End Set
    End Property
    ''' <summary>
    ''' Estado is free text; no set of allowed values is enforced here.
    ''' </summary>
    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property
    Public Property CreadoPor As String
        Get
            Return _CreadoPor
        End Get
        Set(ByVal value As String)
            _CreadoPor = value
        End Set
    End Property
    Public Property FechaCreacion As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            _FechaCreacion = value
        End Set
    End Property
    Public Property ModificadoPor As String
        Get
            Return _ModificadoPor
        End Get
        Set(ByVal value As String)
            _ModificadoPor = value
        End Set
    End Property
    Public Property FechaModificacion As Date
        Get
            Return _FechaModificacion
        End Get
        Set(ByVal value As Date)
            _FechaModificacion = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing is a valid state for the client, and ClienteDescriptor turns it into "" instead of
    ''' failing.
    ''' </summary>
    Private _Cliente As ClienteBE
    Public Property Cliente As ClienteBE
        Get
            Return _Cliente
        End Get

        Set(value As ClienteBE)
            _Cliente = value
        End Set
    End Property
    Private _LocalizacionCliente As LocalizacionClienteBE
    ''' <summary>
    ''' Starts as an empty list, so lines can be added without a null check. The setter accepts
    ''' Nothing, which would remove that guarantee.
    ''' </summary>
    Private _Detalle As New List(Of DetPedidoBE)
    Public Property LocalizacionCliente As LocalizacionClienteBE
        Get
            Return _LocalizacionCliente
        End Get

        Set(value As LocalizacionClienteBE)
            _LocalizacionCliente = value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands out the stored list itself, so Add or Remove by a caller changes this
    ''' order's lines directly; LineasPedido is not derived from its Count and may differ from it.
    ''' </summary>
    Public Property Detalle As List(Of DetPedidoBE)
        Get
            Return _Detalle
        End Get

        Set(value As List(Of DetPedidoBE))
            _Detalle = value
        End Set
    End Property
    Private _TipoPedido As TipoPedidoBE
    Public Property TipoPedido As TipoPedidoBE
        Get
            Return _TipoPedido
        End Get

        Set(value As TipoPedidoBE)
            _TipoPedido = value
        End Set
    End Property

    ''' <summary>
    ''' Needs both the client and its Tercero. If either is missing, the result is "".
    ''' </summary>
    Public ReadOnly Property ClienteDescriptor As String
        Get
            ' AndAlso short-circuits, so Tercero is read only when a client exists; with plain And
            ' a missing client would throw NullReferenceException.
            If _Cliente IsNot Nothing AndAlso _Cliente.Tercero IsNot Nothing Then
                Return _Cliente.Tercero.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns "" when no client location is attached.
    ''' </summary>
    Public ReadOnly Property LocalizacionDescriptor As String
        Get
            If _LocalizacionCliente IsNot Nothing Then
                ' The location's own descriptor is passed through unchanged; only a missing
                ' location is replaced by "".
                Return _LocalizacionCliente.LocalizacionDescriptor
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns "" when no order type is attached.
    ''' </summary>
    Public ReadOnly Property TipoPedidoDescriptor As String
        Get
            If _TipoPedido IsNot Nothing Then
                Return _TipoPedido.Descriptor
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Filled only from the LineasPedido constructor argument; it stays 0 when that argument is
    ''' omitted, Nothing or DBNull.Value.
    ''' </summary>
    Private _LineasPedido As Integer
    ''' <summary>
    ''' Read-only. The value is fixed when the object is constructed.
    ''' </summary>
    Public ReadOnly Property LineasPedido As Integer
        Get
            Return _LineasPedido
        End Get
    End Property
    ''' <summary>
    ''' Filled only from the LineasReservadas constructor argument, with the same 0 default when it
    ''' is omitted or null.
    ''' </summary>
    Private _LineasReservadas As Integer
    ''' <summary>
    ''' Read-only. The value is fixed when the object is constructed.
    ''' </summary>
    Public ReadOnly Property LineasReservadas As Integer
        Get
            Return _LineasReservadas
        End Get
    End Property
End Class
