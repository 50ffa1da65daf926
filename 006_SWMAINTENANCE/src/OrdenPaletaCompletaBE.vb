' Holds one full-pallet order row together with optional PaletaBE, TareasBE and EtiquetaPdpBE
' objects, and exposes read-only shortcuts into those objects. The constructor takes loosely typed
' values that may be DBNull.Value and copies only the ones that are present. The related objects
' are not set by the constructor; they are assigned afterwards through Paleta, Tarea and
' EtiquetaPdp. Every shortcut checks its object for Nothing and falls back to an empty string,
' zero or Date.MinValue, so reading before the objects are attached is allowed but yields those
' defaults.
Imports System.Data.Common

Public Class OrdenPaletaCompletaBE
    ''' <summary>
    ''' Storage for the row's columns. A field that the constructor does not receive keeps its type
    ''' default: 0 for numbers, Nothing for _CodigoDestino, and Date.MinValue for _FechaProceso.
    ''' </summary>
    Private _IdOrdenPc As Integer
    Private _IdTarea As Integer
    Private _IdDetPedido As Integer
    Private _IdPaleta As Integer
    Private _Cantidad As Double
    Private _FechaProceso As Date
    Private _IdPdp As Integer
    Private _CodigoDestino As String
    Private _IdDestino As Integer
    Private _CantidadDespachada As Double
    Private _IdUbicacion As Integer

    ''' <summary>
    ''' The parameters have no As clause, so each one is an Object that defaults to Nothing, and
    ''' each assignment below converts it at run time to the field's type. A value that cannot
    ''' convert, such as non-numeric text going to an Integer field, throws InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByVal IdOrdenPc = Nothing, Optional ByVal IdTarea = Nothing, Optional ByVal IdDetPedido = Nothing,
                   Optional ByVal IdPaleta = Nothing, Optional ByVal Cantidad = Nothing, Optional ByVal FechaProceso = Nothing,
                   Optional ByVal IdPdp = Nothing, Optional ByVal CodigoDestino = Nothing, Optional ByVal IdDestino = Nothing,
                   Optional ByVal CantidadDespachada = Nothing, Optional ByVal IdUbicacion = Nothing)
        ' A field is written only when its argument is neither Nothing nor DBNull.Value, so a null
        ' column leaves the default in place. For example, passing DBNull.Value for Cantidad
        ' leaves _Cantidad at 0.
        If IdOrdenPc IsNot Nothing Then If IdOrdenPc IsNot DBNull.Value Then _IdOrdenPc = IdOrdenPc
        If IdTarea IsNot Nothing Then If IdTarea IsNot DBNull.Value Then _IdTarea = IdTarea
        If IdDetPedido IsNot Nothing Then If IdDetPedido IsNot DBNull.Value Then _IdDetPedido = IdDetPedido
        If IdPaleta IsNot Nothing Then If IdPaleta IsNot DBNull.Value Then _IdPaleta = IdPaleta
        If Cantidad IsNot Nothing Then If Cantidad IsNot DBNull.Value Then _Cantidad = Cantidad
        If FechaProceso IsNot Nothing Then If FechaProceso IsNot DBNull.Value Then _FechaProceso = FechaProceso
        If IdPdp IsNot Nothing Then If IdPdp IsNot DBNull.Value Then _IdPdp = IdPdp
        If CodigoDestino IsNot Nothing Then If CodigoDestino IsNot DBNull.Value Then _CodigoDestino = CodigoDestino
        If IdDestino IsNot Nothing Then If IdDestino IsNot DBNull.Value Then _IdDestino = IdDestino
        If CantidadDespachada IsNot Nothing Then If CantidadDespachada IsNot DBNull.Value Then _CantidadDespachada = CantidadDespachada
        If IdUbicacion IsNot Nothing Then If IdUbicacion IsNot DBNull.Value Then _IdUbicacion = IdUbicacion
    End Sub

    Public Property IdOrdenPc As Integer
        Get
            Return _IdOrdenPc
        End Get
        Set(ByVal value As Integer)
            _IdOrdenPc = value
        End Set
    End Property

    Public Property IdTarea As Integer
        Get
            Return _IdTarea
        End Get
        Set(ByVal value As Integer)
            _IdTarea = value
        End Set
    End Property

    Public Property IdDetPedido As Integer
        Get
            Return _IdDetPedido
        End Get
        Set(ByVal value As Integer)
            _IdDetPedido = value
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

    Public Property Cantidad As Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property

    Public Property FechaProceso As Date
        Get
            Return _FechaProceso
        End Get
        Set(ByVal value As Date)
            _FechaProceso = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as text over an Integer field. A stored 42 reads back as "42", and an assigned
    ''' string is converted to Integer, so it has to hold a whole number.
    ''' </summary>
    Public Property IdPdp As String
        Get
            Return _IdPdp
        End Get
        Set(ByVal value As String)
            _IdPdp = value
        End Set
    End Property

    Public Property CodigoDestino As String
        Get
            Return _CodigoDestino
        End Get
        Set(ByVal value As String)
            _CodigoDestino = value
        End Set
    End Property

    Public Property IdDestino As Integer
        Get
            Return _IdDestino
        End Get
        Set(ByVal value As Integer)
            _IdDestino = value
        End Set
    End Property

    Public Property CantidadDespachada As Double
        Get
            Return _CantidadDespachada
        End Get
        Set(ByVal value As Double)
            _CantidadDespachada = value
        End Set
    End Property

    Public Property IdUbicacion As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(ByVal value As Integer)
            _IdUbicacion = value
        End Set
    End Property

    ''' <summary>
    ''' The attached pallet. Nothing ties it to IdPaleta, so callers that set both keep them
    ''' matching. Every pallet shortcut below reads through this field.
    ''' </summary>
    Private _Paleta As PaletaBE
    Public Property Paleta As PaletaBE
        Get
            Return _Paleta
        End Get

        Set(value As PaletaBE)
            _Paleta = value
        End Set
    End Property

    Public ReadOnly Property CodigoEtiqueta As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Codigo
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property ReferenciaProducto As String
        Get
            ' Both the pallet and its product are checked, so a pallet attached without a product
            ' still gives an empty string instead of failing.
            If _Paleta IsNot Nothing AndAlso _Paleta.Producto IsNot Nothing Then
                Return _Paleta.Producto.Referencia
            End If
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property UmProducto As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.CodigoUm
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns zero when no pallet is attached, which looks the same as a pallet with zero stock.
    ''' Check Paleta for Nothing when the difference matters.
    ''' </summary>
    Public ReadOnly Property StockPaleta As Double
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Stock
            Else
                Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property LocalizacionDescriptor As String
        Get
            If _Paleta IsNot Nothing Then
                Return _Paleta.Localizacion
            Else
                Return String.Empty
            End If
        End Get
    End Property


    ''' <summary>
    ''' The attached task, stored independently of IdTarea. The date and text shortcuts that follow
    ''' read through it.
    ''' </summary>
    Private _Tarea As TareasBE
    Public Property Tarea As TareasBE
        Get
            Return _Tarea
        End Get

        Set(value As TareasBE)
            _Tarea = value
        End Set
    End Property

    ''' <summary>
    ''' Date.MinValue stands for a missing task here and in HoraInicio and HoraFinal. Compare
    ''' against it before formatting a value or doing date arithmetic with it.
    ''' </summary>
    Public ReadOnly Property FechaCreacion As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.FechaCreacion
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property Usuario As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Usuario
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property HoraInicio As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraInicio
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property HoraFinal As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraFinal
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property Estado As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Estado
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' The attached PDP label, kept separate from the IdPdp field. CodigoPdp reads the label's
    ''' code, or gives an empty string while this is Nothing.
    ''' </summary>
    Private _EtiquetaPdp As EtiquetaPdpBE
    Public Property EtiquetaPdp As EtiquetaPdpBE
        Get
            Return _EtiquetaPdp
        End Get
        Set(value As EtiquetaPdpBE)
            _EtiquetaPdp = value
        End Set
    End Property

    Public ReadOnly Property CodigoPdp As String
        Get
            If _EtiquetaPdp IsNot Nothing Then
                Return _EtiquetaPdp.Codigo
            Else
                Return String.Empty
            End If
        End Get
    End Property

End Class
