''' <summary>
''' Holds a supplier return header: owner, warehouse, purchase order id, document, return date, type
''' and state, together with its detail lines and the linked order and type objects. The constructor
''' converts raw Object values with CInt, CStr and CDate, and skips Nothing and DBNull.Value. Unlike
''' the other line classes, the list and the linked objects start as new empty instances, so they
''' are non-null unless a caller sets them to Nothing. TipoDescriptor and DocOrdenC still check for
''' Nothing because their setters accept it.
''' </summary>
Public Class DevProveedorBE

    Private _IdDevolucion As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _IdOrdenC As Integer
    Private _Documento As String
    Private _FechaDevolucion As Date
    Private _IdTipo As Integer
    Private _Estado As String
    ''' <summary>
    ''' Starts as an empty list, so lines can be added without creating one first; the setter
    ''' replaces the whole list rather than merging into it.
    ''' </summary>
    Private _Detalle As New List(Of DetDevProveedorBE)
    ''' <summary>
    ''' Starts as a new empty order rather than Nothing, so DocOrdenC returns that object's
    ''' Documento, not "", until a loaded order is assigned; IdOrdenC is not copied into it.
    ''' </summary>
    Private _OrdenC As New PedidoEntradaBE
    ''' <summary>
    ''' Same as OrdenC: TipoDescriptor reads this empty instance's Denominacion until a loaded type
    ''' is assigned, and IdTipo is not linked to it.
    ''' </summary>
    Private _Tipo As New TiposDevClienteBE

    ''' <summary>
    ''' The parameters are ByRef but are only read, so callers' variables are left unchanged. CInt
    ''' rounds a fractional value to the nearest even integer on a tie (2.5 gives 2, 3.5 gives 4),
    ''' and it throws on a value that cannot be converted.
    ''' </summary>
    Public Sub New(Optional ByRef IdDevolucion As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef IdOrdenC As Object = Nothing, Optional ByRef Documento As Object = Nothing, Optional ByRef FechaDevolucion As Object = Nothing, Optional ByRef IdTipo As Object = Nothing, Optional ByRef Estado As Object = Nothing)

        If (IdDevolucion IsNot Nothing) Then
            If (IdDevolucion IsNot DBNull.Value) Then
                _IdDevolucion = CInt(IdDevolucion)
            End If
        End If
        If (IdPropietario IsNot Nothing) Then
            If (IdPropietario IsNot DBNull.Value) Then
                _IdPropietario = CInt(IdPropietario)
            End If
        End If
        If (IdAlmacen IsNot Nothing) Then
            If (IdAlmacen IsNot DBNull.Value) Then
                _IdAlmacen = CInt(IdAlmacen)
            End If
        End If
        If (IdOrdenC IsNot Nothing) Then
            If (IdOrdenC IsNot DBNull.Value) Then
                _IdOrdenC = CInt(IdOrdenC)
            End If
        End If
        If (Documento IsNot Nothing) Then
            If (Documento IsNot DBNull.Value) Then
                _Documento = CStr(Documento)
            End If
        End If
        If (FechaDevolucion IsNot Nothing) Then
            If (FechaDevolucion IsNot DBNull.Value) Then
                ' CDate parses a string using the current culture's date format, so the same text
                ' can give different dates, or fail to parse, on machines with different regional
                ' settings.
                _FechaDevolucion = CDate(FechaDevolucion)
            End If
        End If
        If (IdTipo IsNot Nothing) Then
            If (IdTipo IsNot DBNull.Value) Then
                _IdTipo = CInt(IdTipo)
            End If
        End If
        If (Estado IsNot Nothing) Then
            If (Estado IsNot DBNull.Value) Then
                _Estado = CStr(Estado)
            End If
        End If

    End Sub

    Public Property IdDevolucion As Integer
        Set(value As Integer)
            _IdDevolucion = value
        End Set
        Get
            Return _IdDevolucion
        End Get
    End Property

    Public Property IdPropietario As Integer
        Set(value As Integer)
            _IdPropietario = value
        End Set
        Get
            Return _IdPropietario
        End Get
    End Property

    Public Property IdAlmacen As Integer
        Set(value As Integer)
            _IdAlmacen = value
        End Set
        Get
            Return _IdAlmacen
        End Get
    End Property

    Public Property IdOrdenC As Integer
        Set(value As Integer)
            _IdOrdenC = value
        End Set
        Get
            Return _IdOrdenC
        End Get
    End Property

    Public Property Documento As String
        Set(value As String)
            _Documento = value
        End Set
        Get
            Return _Documento
        End Get
    End Property

    Public Property Estado As String
        Set(value As String)
            _Estado = value
        End Set
        Get
            Return _Estado
        End Get
    End Property

    Public Property FechaDevolucion As Date
        Set(value As Date)
            _FechaDevolucion = value
        End Set
        Get
            Return _FechaDevolucion
        End Get
    End Property

    Public Property IdTipo As Integer
        Set(value As Integer)
            _IdTipo = value
        End Set
        Get
            Return _IdTipo
        End Get
    End Property

    ''' <summary>
    ''' Accepts Nothing, after which code calling Detalle.Add would throw; the getter returns the
    ''' stored list itself, not a copy.
    ''' </summary>
    Public Property Detalle As List(Of DetDevProveedorBE)
        Set(value As List(Of DetDevProveedorBE))
            _Detalle = value
        End Set
        Get
            Return _Detalle
        End Get
    End Property

    Public Property OrdenC As PedidoEntradaBE
        Set(value As PedidoEntradaBE)
            _OrdenC = value
        End Set
        Get
            Return _OrdenC
        End Get
    End Property

    Public Property Tipo As TiposDevClienteBE
        Set(value As TiposDevClienteBE)
            _Tipo = value
        End Set
        Get
            Return _Tipo
        End Get
    End Property

    ''' <summary>
    ''' Reads the linked type's Denominacion; the check guards only against Tipo having been set to
    ''' Nothing, since it starts as an empty instance.
    ''' </summary>
    Public ReadOnly Property TipoDescriptor As String
        Get
            If _Tipo IsNot Nothing Then
                Return _Tipo.Denominacion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the linked order's Documento, which is "" only when OrdenC was explicitly set to
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property DocOrdenC As String
        Get
            If _OrdenC IsNot Nothing Then
                Return _OrdenC.Documento
            Else
                Return ""
            End If
        End Get
    End Property


End Class
