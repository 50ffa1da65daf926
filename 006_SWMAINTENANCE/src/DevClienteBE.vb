''' <summary>
''' Holds one return header with its ids, document, date, type id and state, plus a list of
''' DetDevClienteBE lines and related PedidoBE and TiposDevClienteBE objects. The constructor
''' converts the optional Object arguments into fields, skipping Nothing and DBNull.Value. The
''' detail list and both related objects are created by field initializers, which run before the
''' constructor body, so none of them is Nothing on a new instance. TipoDescriptor and DocPedido
''' read through those related objects.
''' </summary>
Public Class DevClienteBE
    Private _IdDevolucion As Int32
    Private _IdPropietario As Int32
    Private _IdAlmacen As Int32
    Private _IdPedido As Int32
    Private _Documento As String
    Private _FechaDevolucion As Date
    Private _IdTipo As Int32
    Private _Estado As String
    ''' <summary>
    ''' The list is created empty here, so callers can Add lines directly without first assigning a
    ''' list.
    ''' </summary>
    Private _Detalle As New List(Of DetDevClienteBE)
    Private _Pedido As New PedidoBE
    Private _Tipo As New TiposDevClienteBE

    ''' <summary>
    ''' The arguments are declared ByRef but are only read, so the caller's variables are left
    ''' unchanged. Passing a property or an expression is still allowed, because VB copies it into a
    ''' temporary.
    ''' </summary>
    Sub New(Optional ByRef IdDevolucion As Object = Nothing,
                Optional ByRef IdPropietario As Object = Nothing,
                Optional ByRef IdAlmacen As Object = Nothing,
                Optional ByRef IdPedido As Object = Nothing,
                Optional ByRef Documento As Object = Nothing,
                Optional ByRef FechaDevolucion As Object = Nothing,
                Optional ByRef IdTipo as Object = Nothing,
                Optional ByRef Estado As Object = Nothing)
        If Not IdDevolucion Is Nothing Then
            If Not IdDevolucion Is DBNull.Value Then
                Me._IdDevolucion = IdDevolucion
            End If
        End If
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                Me._IdPropietario = IdPropietario
            End If
        End If
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                Me._IdAlmacen = IdAlmacen
            End If
        End If
        if not IdPedido Is Nothing then 
            if Not IdPedido Is DBNull.value Then
                Me._IdPedido = IdPedido
            End if
        End if
        If Not Documento Is Nothing Then
            If Not Documento Is DBNull.Value Then
                Me._Documento = Documento
            End If
        End If
        If Not FechaDevolucion Is Nothing Then
            If Not FechaDevolucion Is DBNull.Value Then
                Me._FechaDevolucion = FechaDevolucion
            End If
        End If
        ' IdTipo and IdPedido are stored only as ids. The Tipo and Pedido objects are not looked
        ' up or replaced here, so they keep their freshly created default instances.
        If Not IdTipo Is Nothing Then
            If Not IdTipo Is DBNull.Value Then
                Me._IdTipo = IdTipo
            End If
        End If
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then
                Me._Estado = Estado
            End If
        End If

    End Sub
    Property IdDevolucion As Int32
        Get
            Return _IdDevolucion
        End Get
        Set(value As Int32)
            _IdDevolucion = value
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

    Property IdAlmacen As Int32
        Get
            Return _IdAlmacen
        End Get
        Set(value As Int32)
            _IdAlmacen = value
        End Set
    End Property

    Property IdPedido As Int32
        Get
            Return _IdPedido
        End Get
        Set(value As Int32)
            _IdPedido = value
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

    Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property
    Property FechaDevolucion As Date
        Get
            Return _FechaDevolucion
        End Get
        Set(value As Date)
            _FechaDevolucion = value
        End Set
    End Property

    Public Property IdTipo As Int32
        Get
            Return _IdTipo
        End Get
        Set(value As Int32)
            _IdTipo = value
        End Set
    End Property

    ''' <summary>
    ''' The setter replaces the whole list, including with Nothing, which the getter then returns as
    ''' is.
    ''' </summary>
    Public Property Detalle As List(Of DetDevClienteBE)
        Get
            Return _Detalle
        End Get
        Set(value As List(Of DetDevClienteBE))
            _Detalle = value
        End Set
    End Property

    Property Pedido As PedidoBE
        Get
            Return _Pedido
        End Get
        Set(value As PedidoBE)
            _Pedido = value
        End Set
    End Property

    Property Tipo As TiposDevClienteBE
        Get
            Return _Tipo
        End Get
        Set(value As TiposDevClienteBE)
            _Tipo = value
        End Set
    End Property

    ''' <summary>
    ''' The Nothing check applies only after Tipo has been set to Nothing, since the field starts
    ''' with a new instance. In that case the property returns "".
    ''' </summary>
    Public ReadOnly Property TipoDescriptor As String
        Get
            If _Tipo IsNot Nothing Then Return _Tipo.Denominacion
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Returns "" only when Pedido has been set to Nothing. Otherwise it returns whatever Documento
    ''' the attached order holds.
    ''' </summary>
    Public ReadOnly Property DocPedido As String
        Get
            If _Pedido IsNot Nothing Then Return _Pedido.Documento
            Return ""
        End Get
    End Property
End Class
