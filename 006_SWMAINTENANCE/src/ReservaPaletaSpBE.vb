''' <summary>
''' Holds a reservation row linking IdReserva, IdDetallePedido and IdPaleta with a whole-number
''' Cantidad and an Estado, plus a PaletaBE attached through the Etiqueta property. The
''' constructor's optional parameters are ByRef Objects, but it only reads them, copying each one
''' that is neither Nothing nor DBNull.Value with run-time conversion. Because Cantidad is an
''' Integer here, a fractional value is rounded. The pallet shortcuts fall back to an empty string,
''' 0, or Nothing (which is Date.MinValue for FechaCaducidad) when no pallet is attached. Etiqueta
''' is not kept in step with IdPaleta.
''' </summary>
Public Class ReservaPaletaSpBE
    Private _Cantidad As Integer
    Private _Estado As String
    Private _IdDetallePedido As Integer
    Private _IdReserva As Integer
    Private _IdPaleta As Integer
    Public Sub New(Optional ByRef IdReserva = Nothing, Optional ByRef IdDetallePedido = Nothing, Optional ByRef IdPaleta = Nothing, Optional ByRef Cantidad = Nothing, Optional ByRef Estado = Nothing)
        If IdReserva IsNot Nothing Then If IdReserva IsNot DBNull.Value Then _IdReserva = IdReserva
        If IdDetallePedido IsNot Nothing Then If IdDetallePedido IsNot DBNull.Value Then _IdDetallePedido = IdDetallePedido
        If IdPaleta IsNot Nothing Then If IdPaleta IsNot DBNull.Value Then _IdPaleta = IdPaleta
        If Cantidad IsNot Nothing Then If Cantidad IsNot DBNull.Value Then _Cantidad = Cantidad
        If Estado IsNot Nothing Then If Estado IsNot DBNull.Value Then _Estado = Estado
    End Sub
    Public Property IdReserva As Integer
        Get
            Return _IdReserva
        End Get
        Set(ByVal value As Integer)
            _IdReserva = value
        End Set
    End Property
    Public Property IdDetallePedido As Integer
        Get
            Return _IdDetallePedido
        End Get
        Set(ByVal value As Integer)
            _IdDetallePedido = value
        End Set
    End Property
    Public Property IdPaleta As Integer
        Get
            Return _IdPaleta
        End Get
        Set(ByVal value As Integer)
            _IdPaleta = value
        End Set
    End Property
    Public Property Cantidad As Integer
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Integer)
            _Cantidad = value
        End Set
    End Property
    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property
    Private _Paleta As PaletaBE
    Public Property Etiqueta As PaletaBE
        Get
            Return _Paleta
        End Get

        Set(ByVal value As PaletaBE)
            _Paleta = value
        End Set
    End Property
    Public ReadOnly Property Codigo As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Codigo
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property UbicacionDescriptor As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Localizacion
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property FechaCaducidad As Date
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.FechaCaducidad
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property Lote As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Lote
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property StockDisponible As Double
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.StockDisponible
            Else
                Return 0
            End If
        End Get
    End Property
End Class
