''' <summary>
''' Holds one count record: the inventory, order detail and pallet it belongs to, the quantity in
''' units and in total, the count number, the user, the label type and a balance. The constructor
''' skips Nothing and DBNull.Value and converts everything else implicitly. Cantidad_UM and Conteo
''' are exposed under a different numeric type than their fields, so values round when they cross
''' that boundary.
''' </summary>
Public Class InvFiscalRConteoBE
    Private _Id As Integer
    Private _IdInventario As Integer
    Private _IdDetOrden As Integer
    Private _IdPaleta As Integer
    ''' <summary>
    ''' Kept as Double even though the Cantidad_UM property is Integer, so a fraction passed to the
    ''' constructor survives in the field until it is read.
    ''' </summary>
    Private _Cantidad_UM As Double 'int
    Private _Cantidad_Total As Double 'double
    ''' <summary>
    ''' Integer, although the Conteo property takes and returns Double, so any fraction is rounded
    ''' away on the way in.
    ''' </summary>
    Private _Conteo As Integer 'int
    Private _Usuario As String
    Private _TipoEtiqueta As String
    Private _Saldo As Double

    ''' <summary>
    ''' Nothing or DBNull.Value leaves the field at 0 or Nothing. Example: Cantidad_UM 2.75 is
    ''' stored whole in its Double field, while Conteo 2.5 is rounded to 2 at once because its field
    ''' is Integer.
    ''' </summary>
    Sub New(Optional ByRef Id As Object = Nothing,
            Optional ByRef IdInventario As Object = Nothing,
            Optional ByRef IdDetOrden As Object = Nothing,
            Optional ByRef IdPaleta As Object = Nothing,
            Optional ByRef Cantidad_UM As Object = Nothing,
            Optional ByRef Cantidad_Total As Object = Nothing,
            Optional ByRef Conteo As Object = Nothing,
            Optional ByRef Usuario As Object = Nothing,
            Optional ByRef TipoEtiqueta As Object = Nothing,
            Optional ByRef Saldo As Object = Nothing)
        If Id IsNot Nothing Then
            If Not Id Is DBNull.Value Then _Id = Id
        End If
        If IdInventario IsNot Nothing Then
            If Not IdInventario Is DBNull.Value Then _IdInventario = IdInventario
        End If
        If IdDetOrden IsNot Nothing Then
            If Not IdDetOrden Is DBNull.Value Then _IdDetOrden = IdDetOrden
        End If
        If IdPaleta IsNot Nothing Then
            If Not IdPaleta Is DBNull.Value Then _IdPaleta = IdPaleta
        End If
        If Cantidad_UM IsNot Nothing Then
            If Not Cantidad_UM Is DBNull.Value Then _Cantidad_UM = Cantidad_UM
        End If
        If Cantidad_Total IsNot Nothing Then
            If Not Cantidad_Total Is DBNull.Value Then _Cantidad_Total = Cantidad_Total
        End If
        If Conteo IsNot Nothing Then
            If Not Conteo Is DBNull.Value Then _Conteo = Conteo
        End If
        If Usuario IsNot Nothing Then
            If Not Usuario Is DBNull.Value Then _Usuario = Usuario
        End If
        If TipoEtiqueta IsNot Nothing Then
            If Not TipoEtiqueta Is DBNull.Value Then _TipoEtiqueta = TipoEtiqueta
        End If
        If Saldo IsNot Nothing Then
            If Not Saldo Is DBNull.Value Then _Saldo = Saldo
        End If
    End Sub
    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property

    Public Property IdInventario As Integer
        Get
            Return _IdInventario
        End Get
        Set(value As Integer)
            _IdInventario = value
        End Set
    End Property

    Public Property IdDetOrden As Integer
        Get
            Return _IdDetOrden
        End Get
        Set(value As Integer)
            _IdDetOrden = value
        End Set
    End Property

    Public Property IdPaleta As Integer
        Get
            Return _IdPaleta
        End Get
        Set(value As Integer)
            _IdPaleta = value
        End Set
    End Property

    Public Property Cantidad_UM As Integer
        Get
            ' Narrows the Double field to Integer on every read, rounding to nearest with ties to
            ' even: 3.5 reads as 4 and 2.5 as 2, and a value beyond the Integer range throws
            ' OverflowException.
            Return _Cantidad_UM
        End Get
        Set(value As Integer)
            _Cantidad_UM = value
        End Set
    End Property

    Public Property Cantidad_Total As Double
        Get
            Return _Cantidad_Total
        End Get
        Set(value As Double)
            _Cantidad_Total = value
        End Set
    End Property

    Public Property Conteo As Double
        Get
            Return _Conteo
        End Get
        Set(value As Double)
            ' The assigned Double is rounded into the Integer field, ties to even: 2.5 stores 2,
            ' 3.5 stores 4, and reading back returns that whole number as a Double.
            _Conteo = value
        End Set
    End Property

    Public Property Usuario As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            _Usuario = value
        End Set
    End Property

    Public Property TipoEtiqueta As String
        Get
            Return _TipoEtiqueta
        End Get
        Set(value As String)
            _TipoEtiqueta = value
        End Set
    End Property

    Public Property Saldo As Double
        Get
            Return _Saldo
        End Get
        Set(value As Double)
            _Saldo = value
        End Set
    End Property


End Class
