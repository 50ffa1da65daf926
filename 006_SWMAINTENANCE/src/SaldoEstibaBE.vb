''' <summary>
''' Holds a Saldo for one NumeroEstiba of a product at a location under a task, built from nullable
''' data values by the constructor. The product and location objects are attached afterwards. The
''' read-only properties below flatten the product's Referencia, Ean13 and Descripcion and the
''' location's Pasillo code, Columna and Altura into plain strings. Each of them returns empty text
''' when the object it needs is missing. Arguments that are Nothing or DBNull.Value leave their
''' field at 0 or Nothing.
''' </summary>
Public Class SaldoEstibaBE

    Private _IdSaldoEstiba As Integer
    Private _IdTarea As Integer
    Private _IdAlmacen As Integer
    Private _IdProducto As Integer
    Private _IdUbicacion As Integer
    Private _Posicion As Integer
    Private _NumeroEstiba As String
    ''' <summary>
    ''' A Double, so fractional balances are kept; a missing Saldo argument leaves 0, which cannot
    ''' be told apart from a real zero balance.
    ''' </summary>
    Private _Saldo As Double

    ''' <summary>
    ''' Not set by the constructor; Nothing until assigned, and not checked against _IdProducto or
    ''' _IdUbicacion.
    ''' </summary>
    Private _Producto As ProductoBE
    Private _Ubicacion As UbicacionBE


    ''' <summary>
    ''' Converts each Object at run time on assignment, so a non-numeric Saldo text throws
    ''' InvalidCastException. Integer ids round like CInt, so IdUbicacion = 4.5 stores 4.
    ''' </summary>
    Public Sub New(Optional ByRef IdSaldoEstiba As Object = Nothing, Optional ByRef IdTarea As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef IdProducto As Object = Nothing, Optional ByRef IdUbicacion As Object = Nothing, Optional ByRef NumeroEstiba As Object = Nothing, Optional ByRef Saldo As Object = Nothing)
        ' Nothing and DBNull.Value are both skipped, so NumeroEstiba = DBNull.Value leaves the
        ' field as Nothing rather than empty text.
        If IdSaldoEstiba IsNot Nothing Then
            If IdSaldoEstiba IsNot DBNull.Value Then Me._IdSaldoEstiba = IdSaldoEstiba
        End If
        If IdTarea IsNot Nothing Then
            If IdTarea IsNot DBNull.Value Then Me._IdTarea = IdTarea
        End If
        If IdAlmacen IsNot Nothing Then
            If IdAlmacen IsNot DBNull.Value Then Me._IdAlmacen = IdAlmacen
        End If
        If IdProducto IsNot Nothing Then
            If IdProducto IsNot DBNull.Value Then Me._IdProducto = IdProducto
        End If
        If IdUbicacion IsNot Nothing Then
            If IdUbicacion IsNot DBNull.Value Then Me._IdUbicacion = IdUbicacion
        End If
        If NumeroEstiba IsNot Nothing Then
            If NumeroEstiba IsNot DBNull.Value Then Me._NumeroEstiba = NumeroEstiba
        End If
        If Saldo IsNot Nothing Then
            If Saldo IsNot DBNull.Value Then Me._Saldo = Saldo
        End If
    End Sub

#Region "Propiedades"

    Public Property IdSaldoEstiba() As Integer
        Get
            Return _IdSaldoEstiba
        End Get
        Set(value As Integer)
            _IdSaldoEstiba = value
        End Set
    End Property
    Public Property IdTarea() As Integer
        Get
            Return _IdTarea
        End Get
        Set(value As Integer)
            _IdTarea = value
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
    Public Property IdUbicacion() As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(value As Integer)
            _IdUbicacion = value
        End Set
    End Property
    Public Property NumeroEstiba() As String
        Get
            Return _NumeroEstiba
        End Get
        Set(value As String)
            _NumeroEstiba = value
        End Set
    End Property
    Public Property Saldo() As Double
        Get
            Return _Saldo
        End Get
        Set(value As Double)
            _Saldo = value
        End Set
    End Property
    Public Property Producto() As ProductoBE
        Get
            Return _Producto
        End Get
        Set(value As ProductoBE)
            _Producto = value
        End Set
    End Property
    Public Property Ubicacion() As UbicacionBE
        Get
            Return _Ubicacion
        End Get
        Set(value As UbicacionBE)
            _Ubicacion = value
        End Set
    End Property


    ''' <summary>
    ''' Returns "" without a product; with one, it returns the product's Referencia unchanged, which
    ''' may be Nothing.
    ''' </summary>
    Public ReadOnly Property ReferenciaProducto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Referencia
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same fallback as ReferenciaProducto, applied to the Ean13 value.
    ''' </summary>
    Public ReadOnly Property Ean13Producto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Ean13
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property DescripcionProducto() As String
        Get
            If _Producto IsNot Nothing Then
                Return _Producto.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Makes two null checks: it gives empty text when the location or its Pasillo object is
    ''' missing, and otherwise the Pasillo's Codigo.
    ''' </summary>
    Public ReadOnly Property Pasillo() As String
        Get
            If _Ubicacion IsNot Nothing Then
                If _Ubicacion.Pasillo IsNot Nothing Then
                    Return _Ubicacion.Pasillo.Codigo
                End If
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Columna and Altura need only the location object, then pass its values through unchanged.
    ''' </summary>
    Public ReadOnly Property Columna() As String
        Get
            If _Ubicacion IsNot Nothing Then
                Return _Ubicacion.Columna
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property Altura() As String
        Get
            If _Ubicacion IsNot Nothing Then
                Return _Ubicacion.Altura
            Else
                Return ""
            End If
        End Get
    End Property

#End Region

End Class
