''' <summary>
''' Stores one detail line linking a preparation record to an order by three Integer identifiers. It
''' is filled from raw column values, where Nothing or DBNull.Value leaves an identifier at 0 and
''' any other value is converted at run time.
''' </summary>
Public Class DetAlistamientoPedidoBE
    Private _IdDetalle As Integer
    Private _IdAlistamiento As Integer
    Private _IdPedido As Integer

    Public Sub New(Optional ByRef IdDetalle As Object = Nothing,
                   Optional ByRef IdAlistamiento As Object = Nothing,
                   Optional ByRef IdPedido As Object = Nothing)
        ' The nested Ifs skip the DBNull check when the argument is Nothing; a value such as "x"
        ' that is not numeric throws InvalidCastException.
        If Not IdDetalle Is Nothing Then If Not IdDetalle Is DBNull.Value Then _IdDetalle = IdDetalle
        If Not IdAlistamiento Is Nothing Then If Not IdAlistamiento Is DBNull.Value Then _IdAlistamiento = IdAlistamiento
        If Not IdPedido Is Nothing Then If Not IdPedido Is DBNull.Value Then _IdPedido = IdPedido
    End Sub
    Public Property IdDetalle As Integer
        Get
            Return _IdDetalle
        End Get
        Set(ByVal value As Integer)
            _IdDetalle = value
        End Set
    End Property
    Public Property IdAlistamiento As Integer
        Get
            Return _IdAlistamiento
        End Get
        Set(ByVal value As Integer)
            _IdAlistamiento = value
        End Set
    End Property
    Public Property IdPedido As Integer
        Get
            Return _IdPedido
        End Get
        Set(ByVal value As Integer)
            _IdPedido = value
        End Set
    End Property
End Class
