''' <summary>
''' Holds one movement record as plain data: ids for owner, warehouse, product, unit, pallet,
''' delivery note, origin type and origin, plus a date, a quantity and a document string. The
''' constructor takes loosely typed values, such as database columns where DBNull.Value marks a
''' null. It copies each value into its private field only when the value is neither Nothing nor
''' DBNull.Value. The public properties then read and write those fields with no further checks, and
''' no member depends on another, so fields can be set in any order.
''' </summary>
Public Class MovimientoReferenciaBE

    Private _IdMovimientoReferencia As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _IdProducto As Integer
    ''' <summary>
    ''' When the constructor gets no usable date, this keeps Date's default, Date.MinValue (1/1/0001
    ''' 00:00:00), which callers cannot tell apart from a real value.
    ''' </summary>
    Private _FechaMovimiento As Date
    ''' <summary>
    ''' A Double, so fractional quantities are kept; if the constructor skips it, it stays 0, the
    ''' same as a real zero.
    ''' </summary>
    Private _Cantidad As Double
    Private _IdUm As Integer
    Private _IdPaleta As Integer
    Private _IdAlbaran As Integer
    Private _IdTipoOrigen As Integer
    Private _IdOrigen As Integer
    ''' <summary>
    ''' The only string field; if the constructor skips it, it stays Nothing rather than an empty
    ''' string.
    ''' </summary>
    Private _Documento As String

    ''' <summary>
    ''' All twelve parameters are untyped Optional Object values, so any argument is accepted and
    ''' converted on assignment by Visual Basic's late-bound conversion. A value that cannot convert
    ''' to its field's type, such as a non-numeric string for an Integer id, raises
    ''' InvalidCastException. Callers pass arguments by position in the order listed, or by name.
    ''' </summary>
    Public Sub New(Optional ByVal IdMovimientoReferencia = Nothing, Optional ByVal IdPropietario = Nothing, Optional ByVal IdAlmacen = Nothing, Optional ByVal IdProducto = Nothing, Optional ByVal FechaMovimiento = Nothing, Optional ByVal Cantidad = Nothing, Optional ByVal IdUm = Nothing, Optional ByVal IdPaleta = Nothing, Optional ByVal IdAlbaran = Nothing, Optional ByRef IdTipoOrigen = Nothing, Optional ByRef IdOrigen = Nothing, Optional Documento = Nothing)
        ' Two checks are needed: Nothing means the argument was left out, and DBNull.Value means a
        ' database null. In both cases the field keeps its default; for example
        ' IdMovimientoReferencia = DBNull.Value leaves the id at 0, while 7 sets it to 7.
        If IdMovimientoReferencia IsNot Nothing Then
            If IdMovimientoReferencia IsNot DBNull.Value Then
                _IdMovimientoReferencia = IdMovimientoReferencia
            End If
        End If
        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If
        If IdAlmacen IsNot Nothing Then
            If IdAlmacen IsNot DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If IdProducto IsNot Nothing Then
            If IdProducto IsNot DBNull.Value Then
                _IdProducto = IdProducto
            End If
        End If
        If FechaMovimiento IsNot Nothing Then
            If FechaMovimiento IsNot DBNull.Value Then
                _FechaMovimiento = FechaMovimiento
            End If
        End If
        If Cantidad IsNot Nothing Then
            If Cantidad IsNot DBNull.Value Then
                _Cantidad = Cantidad
            End If
        End If
        If IdUm IsNot Nothing Then
            If IdUm IsNot DBNull.Value Then
                _IdUm = IdUm
            End If
        End If
        If IdPaleta IsNot Nothing Then
            If IdPaleta IsNot DBNull.Value Then
                _IdPaleta = IdPaleta
            End If
        End If
        If IdAlbaran IsNot Nothing Then
            If IdAlbaran IsNot DBNull.Value Then
                _IdAlbaran = IdAlbaran
            End If
        End If
        ' IdTipoOrigen and IdOrigen are ByRef, but they are only read here, so caller variables
        ' are never changed.
        If IdTipoOrigen IsNot Nothing Then
            If IdTipoOrigen IsNot DBNull.Value Then
                _IdTipoOrigen = IdTipoOrigen
            End If
        End If
        If IdOrigen IsNot Nothing Then
            If IdOrigen IsNot DBNull.Value Then
                _IdOrigen = IdOrigen
            End If
        End If
        If Documento IsNot Nothing Then
            If Documento IsNot DBNull.Value Then
                _Documento = Documento
            End If
        End If
    End Sub

    ''' <summary>
    ''' The properties are typed wrappers with no validation, and they do not filter out
    ''' DBNull.Value the way the constructor does.
    ''' </summary>
    Public Property IdMovimientoReferencia() As Integer
        Get
            Return _IdMovimientoReferencia
        End Get
        Set(value As Integer)
            _IdMovimientoReferencia = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property IdProducto() As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property

    Public Property FechaMovimiento() As Date
        Get
            Return _FechaMovimiento
        End Get
        Set(value As Date)
            _FechaMovimiento = value
        End Set
    End Property

    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            _Cantidad = value
        End Set
    End Property

    Public Property IdUm() As Integer
        Get
            Return _IdUm
        End Get
        Set(value As Integer)
            _IdUm = value
        End Set
    End Property


    Public Property IdPaleta() As Integer
        Get
            Return _IdPaleta
        End Get
        Set(value As Integer)
            _IdPaleta = value
        End Set
    End Property

    Public Property IdAlbaran() As Integer
        Get
            Return _IdAlbaran
        End Get
        Set(value As Integer)
            _IdAlbaran = value
        End Set
    End Property

    Public Property IdTipoOrigen() As Integer
        Get
            Return _IdTipoOrigen
        End Get
        Set(value As Integer)
            _IdTipoOrigen = value
        End Set
    End Property

    Public Property IdOrigen() As Integer
        Get
            Return _IdOrigen
        End Get
        Set(value As Integer)
            _IdOrigen = value
        End Set
    End Property

    Public Property Documento() As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            _Documento = value
        End Set
    End Property
End Class
