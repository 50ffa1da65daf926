''' <summary>
''' Records one timing entry for an inventory subtask detail: the stack number and balance involved,
''' the product, a type text, and start and end times. The constructor copies only arguments that
''' are neither Nothing nor DBNull.Value. The product object is attached later through its property.
''' Nothing here computes a duration or links the two times to each other.
''' </summary>
Public Class SubTareaInvTiempoBE

    Private _IdTiempo As Integer
    Private _IdSubtareaDetalle As Integer
    ''' <summary>
    ''' A Double holding a balance figure, unlike the SaldoEstibaBE class of the same name; it stays
    ''' 0 when not supplied.
    ''' </summary>
    Private _SaldoEstiba As Double
    Private _NumeroEstiba As String
    Private _IdProducto As Integer
    Private _Tipo As String
    ''' <summary>
    ''' Both times default to DateTime.MinValue when not supplied. Nothing requires HoraFinal to
    ''' come after HoraInicio, so HoraFinal - HoraInicio can be negative or reach back to year 1.
    ''' </summary>
    Private _HoraInicio As DateTime
    Private _HoraFinal As DateTime

    ''' <summary>
    ''' Nothing until set, and not kept in step with _IdProducto.
    ''' </summary>
    Private _Producto As ProductoBE

    ''' <summary>
    ''' Conversion happens on assignment at run time. A HoraInicio text that is not a valid date for
    ''' the current culture throws InvalidCastException, and IdTiempo = 1.5 stores 2 by CInt-style
    ''' rounding.
    ''' </summary>
    Public Sub New(Optional ByRef IdTiempo As Object = Nothing, Optional ByRef IdSubtareaDetalle As Object = Nothing, Optional ByRef SaldoEstiba As Object = Nothing, Optional ByRef NumeroEstiba As Object = Nothing, Optional ByRef IdProducto As Object = Nothing, Optional ByRef Tipo As Object = Nothing, Optional ByRef HoraInicio As Object = Nothing, Optional ByRef HoraFinal As Object = Nothing)
        ' Skipping Nothing and DBNull keeps the type default; for example, an omitted Tipo stays
        ' Nothing.
        If IdTiempo IsNot Nothing Then
            If IdTiempo IsNot DBNull.Value Then Me._IdTiempo = IdTiempo
        end if
        If IdSubtareaDetalle IsNot Nothing Then
            If IdSubtareaDetalle IsNot DBNull.Value Then Me._IdSubtareaDetalle = IdSubtareaDetalle
        end if
        If SaldoEstiba IsNot Nothing Then
            If SaldoEstiba IsNot DBNull.Value Then Me._SaldoEstiba = SaldoEstiba
        end if
        If NumeroEstiba IsNot Nothing Then
            If NumeroEstiba IsNot DBNull.Value Then Me._NumeroEstiba = NumeroEstiba
        end if
        If IdProducto IsNot Nothing Then
            If IdProducto IsNot DBNull.Value Then Me._IdProducto = IdProducto
        end if
        If Tipo IsNot Nothing Then
            If Tipo IsNot DBNull.Value Then Me._Tipo = Tipo
        end if
        If HoraInicio IsNot Nothing Then
            If HoraInicio IsNot DBNull.Value Then Me._HoraInicio = HoraInicio
        end if
        If HoraFinal IsNot Nothing Then
            If HoraFinal IsNot DBNull.Value Then Me._HoraFinal = HoraFinal
        end if
    End Sub


#Region "Propiedades"

    Public Property IdTiempo() As Integer
        Get
            Return _IdTiempo
        End Get
        Set(value As Integer)
            _IdTiempo = value
        End Set
    End Property
    Public Property IdSubtareaDetalle() As Integer
        Get
            Return _IdSubtareaDetalle
        End Get
        Set(value As Integer)
            _IdSubtareaDetalle = value
        End Set
    End Property
    Public Property SaldoEstiba() As Double
        Get
            Return _SaldoEstiba
        End Get
        Set(value As Double)
            _SaldoEstiba = value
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
    Public Property IdProducto() As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            _Tipo = value
        End Set
    End Property
    Public Property HoraInicio() As DateTime
        Get
            Return _HoraInicio
        End Get
        Set(value As DateTime)
            _HoraInicio = value
        End Set
    End Property
    Public Property HoraFinal() As DateTime
        Get
            Return _HoraFinal
        End Get
        Set(value As DateTime)
            _HoraFinal = value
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

#End Region

End Class
