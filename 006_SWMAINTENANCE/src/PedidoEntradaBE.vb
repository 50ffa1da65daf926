''' <summary>
''' Holds an incoming order header with ids, a document, two dates, a state, an order-type id and a
''' note. It also holds optional TipoOcBE and ProveedorBE objects and a list of DetPedidoEntradaBE
''' lines. The constructor converts each optional Object argument into its field, skipping Nothing
''' and DBNull.Value, and never fills the related objects. The list is created by its initializer,
''' while TipoOc and Proveedor start as Nothing, so TipoOcDescriptor, NitProveedor and
''' NombreProveedor return "" until those objects are assigned.
''' </summary>
Public Class PedidoEntradaBE
    Private _IdPedidoEntrada As Int32
    Private _Documento As String
    Private _IdAlmacen As Int32
    Private _IdPropietario As Int32
    Private _IdProveedor As Int32
    Private _FechaPedidoEntrada As Date
    Private _FechaPrevistaEntrega As Date
    Private _Estado As String
    Private _IdTipoOc As Int32
    Private _Observacion As String
    Private _TipoOc As TipoOcBE
    Private _Proveedor As ProveedorBE
    Private _Detalle As New List(Of DetPedidoEntradaBE)

    ''' <summary>
    ''' Both dates default to Date.MinValue when skipped, so a missing FechaPrevistaEntrega reads
    ''' back as 1/1/0001 rather than as an empty value. A date string is parsed by VB conversion,
    ''' and an unparsable one throws InvalidCastException.
    ''' </summary>
    Sub New(Optional IdPedidoEntrada As Object = Nothing, Optional Documento As Object = Nothing, Optional IdAlmacen As Object = Nothing, Optional IdPropietario As Object = Nothing, Optional IdProveedor As Object = Nothing, Optional FechaPedidoEntrada As Object = Nothing, Optional FechaPrevistaEntrega As Object = Nothing, Optional Estado As Object = Nothing, Optional IdTipoOc As Object = Nothing, Optional Observacion As Object = Nothing)
        If Not IdPedidoEntrada Is Nothing Then
            If Not IdPedidoEntrada Is DBNull.Value Then
                _IdPedidoEntrada = IdPedidoEntrada
            End If
        End If
        If Not Documento Is Nothing Then
            If Not Documento Is DBNull.Value Then
                _Documento = Documento
            End If
        End If
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If
        If Not IdProveedor Is Nothing Then
            If Not IdProveedor Is DBNull.Value Then
                _IdProveedor = IdProveedor
            End If
        End If
        If Not FechaPedidoEntrada Is Nothing Then
            If Not FechaPedidoEntrada Is DBNull.Value Then
                _FechaPedidoEntrada = FechaPedidoEntrada
            End If
        End If
        If Not FechaPrevistaEntrega Is Nothing Then
            If Not FechaPrevistaEntrega Is DBNull.Value Then
                _FechaPrevistaEntrega = FechaPrevistaEntrega
            End If
        End If
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then
                _Estado = Estado
            End If
        End If
        If Not IdTipoOc Is Nothing Then
            If Not IdTipoOc Is DBNull.Value Then
                ' IdTipoOc is not used to fill TipoOc, so TipoOcDescriptor stays "" until the
                ' object is set, even when the id is non-zero.
                _IdTipoOc = IdTipoOc
            End If
        End If
        If Not Observacion Is Nothing Then
            If Not Observacion Is DBNull.Value Then
                _Observacion = Observacion
            End If
        End If

    End Sub
    Property IdPedidoEntrada As Int32
        Get
            Return _IdPedidoEntrada
        End Get
        Set(value As Int32)
            _IdPedidoEntrada = value
        End Set
    End Property

    Property Documento As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            _Documento = value
        End Set
        End Property

    Property IdAlmacen As Int32
        Get
            Return _IdAlmacen
        End Get
        Set(value As Int32)
            _IdAlmacen = value
        End Set
    End Property

    Property IdPropietario As Int32
        Get
            Return _IdPropietario
        End Get
        Set(value As Int32)
            _IdPropietario = value
        End Set
    End Property

    Property IdProveedor As Int32
        Get
            Return _IdProveedor
        End Get
        Set(value As Int32)
            _IdProveedor = value
        End Set
    End Property

    Property FechaPedidoEntrada As Date
        Get
            Return _FechaPedidoEntrada
        End Get
        Set(value As Date)
            _FechaPedidoEntrada = value
        End Set
    End Property

    Property FechaPrevistaEntrega As Date
        Get
            Return _FechaPrevistaEntrega
        End Get
        Set(value As Date)
            _FechaPrevistaEntrega = value
        End Set
    End Property

    Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Property IdTipoOc As Int32
        Get
            Return _IdTipoOc
        End Get
        Set(value As Int32)
            _IdTipoOc = value
        End Set
    End Property

    Property Observacion As String
        Get
            Return _Observacion
        End Get
        Set(value As String)
            _Observacion = value
        End Set
    End Property

    Public ReadOnly Property TipoOcDescriptor As String
        Get
            If _TipoOc IsNot Nothing Then Return _TipoOc.Descriptor
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Both guards are needed because either Proveedor or its Tercero may be unset. The result
    ''' joins Documento and Dv with a dash; for example, Documento "800100" and Dv "7" give
    ''' "800100-7". The &amp; operator treats a Nothing string as empty text, so a Nothing Dv gives
    ''' "800100-".
    ''' </summary>
    Public ReadOnly Property NitProveedor As String
        Get
            If _Proveedor Is Nothing Then Return ""
            If _Proveedor.Tercero Is Nothing Then Return ""
            Return _Proveedor.Tercero.Documento & "-" & _Proveedor.Tercero.Dv
        End Get
    End Property

    ''' <summary>
    ''' Returns the Tercero description only when both Proveedor and its Tercero are set; otherwise
    ''' it returns "".
    ''' </summary>
    Public ReadOnly Property NombreProveedor As String
        Get
            If _Proveedor Is Nothing Then Return ""
            If _Proveedor.Tercero Is Nothing Then Return ""
            Return _Proveedor.Tercero.Descripcion
        End Get
    End Property

    Property TipoOc As TipoOcBE
        Get
            Return _TipoOc
        End Get
        Set(value As TipoOcBE)
            _TipoOc = value
        End Set
    End Property

    Property Proveedor As ProveedorBE
        Get
            Return _Proveedor
        End Get
        Set(value As ProveedorBE)
            _Proveedor = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty list, and assigning a new list replaces it entirely. Nothing here checks
    ''' that the lines carry this order's IdPedidoEntrada.
    ''' </summary>
    Property Detalle As List(Of DetPedidoEntradaBE)
        Get
            Return _Detalle
        End Get
        Set(value As List(Of DetPedidoEntradaBE))
            _Detalle = value
        End Set
    End Property

End Class
