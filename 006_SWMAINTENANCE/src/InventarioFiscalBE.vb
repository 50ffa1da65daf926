''' <summary>
''' Holds one inventory header: its name, number of counts, warehouse and owner ids, start time,
''' state and creation data, plus lists of users, orders and results. A set of totals and per-count
''' figures is written only by the constructor and exposed read-only. TEtiquetas reports the larger
''' of the two label totals, and PTotal turns them into a completion fraction. The orders can also
''' be read or replaced per count number through an indexed Ordenes property, which filters and
''' splices the one shared list.
''' </summary>
Public Class InventarioFiscalBE
    Private _IdInventario As Integer
    Private _Denominacion As String
    Private _NoConteos As Integer
    Private _IdAlmacen As Integer
    Private _IdPropietario As Integer
    Private _HoraInicio As DateTime
    Private _Estado As String
    Private _TUbicaciones As Integer
    Private _TEtiquetas As Integer
    Private _EtiquetasWC As Integer
    Private _Conteo1 As Integer
    Private _Conteo2 As Integer
    Private _Conteo3 As Integer
    Private _Conteo4 As Integer
    Private _Conteo5 As Integer
    Private _FechaCreacion As DateTime
    Private _CreadoPor As String
    Private _PTotal As Single

    ''' <summary>
    ''' The three lists start empty, so their getters return Nothing only if a setter assigned
    ''' Nothing. The getters hand out the live list, so a caller's Add or Remove changes this
    ''' object.
    ''' </summary>
    Private _Usuarios As New List(Of InvFiscalUsuarioBE)
    Private _Ordenes As New List(Of OrdenInvFiscalBE)
    Private _Conteos As New List(Of InvFiscalResultadoBE)
    ''' <summary>
    ''' Nothing or DBNull.Value leaves a field at its default: 0, Nothing, or DateTime.MinValue for
    ''' the two dates, so a missing HoraInicio cannot be told apart from MinValue. Other values
    ''' convert implicitly and throw InvalidCastException when they can't. Parameter order differs
    ''' from field order (Estado follows the five counts), so positional calls must follow this
    ''' list.
    ''' </summary>
    Sub New(Optional ByRef IdInventario As Object = Nothing, _
            Optional Denominacion As Object = Nothing, _
            Optional ByRef NoConteos As Object = Nothing, _
            Optional ByVal IdAlmacen As Object = Nothing, _
            Optional ByVal IdPropietario As Object = Nothing, _
            Optional ByVal HoraInicio As Object = Nothing, _
            Optional ByVal TUbicaciones As Object = Nothing, _
            Optional ByVal TEtiquetas As Object = Nothing, _
            Optional ByVal EtiquetasWC As Object = Nothing, _
            Optional ByVal Conteo1 As Object = Nothing, _
            Optional ByVal Conteo2 As Object = Nothing, _
            Optional ByVal Conteo3 As Object = Nothing, _
            Optional ByVal Conteo4 As Object = Nothing, _
            Optional ByVal Conteo5 As Object = Nothing, _
            Optional ByVal Estado As Object = Nothing, _
            Optional ByVal FechaCreacion As Object = Nothing, _
            Optional ByVal CreadoPor As Object = Nothing
        )
        If IdInventario IsNot Nothing Then
            If Not IdInventario Is DBNull.Value Then
                _IdInventario = IdInventario
            End If
        End If
        If Denominacion IsNot Nothing Then
            If Not Denominacion Is DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If
        If NoConteos IsNot Nothing Then
            If Not NoConteos Is DBNull.Value Then
                _NoConteos = NoConteos
            End If
        End If
        If IdAlmacen IsNot Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If IdPropietario IsNot Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If
        If HoraInicio IsNot Nothing Then
            If Not HoraInicio Is DBNull.Value Then
                _HoraInicio = HoraInicio
            End If
        End If
        If TUbicaciones IsNot Nothing Then
            If Not TUbicaciones Is DBNull.Value Then
                _TUbicaciones = TUbicaciones
            End If
        End If
        If TEtiquetas IsNot Nothing Then
            If Not TEtiquetas Is DBNull.Value Then
                _TEtiquetas = TEtiquetas
            End If
        End If
        If EtiquetasWC IsNot Nothing Then
            If Not EtiquetasWC Is DBNull.Value Then
                _EtiquetasWC = EtiquetasWC
            End If
        End If
        If Conteo1 IsNot Nothing Then
            If Not Conteo1 Is DBNull.Value Then
                _Conteo1 = Conteo1
            End If
        End If
        If Conteo2 IsNot Nothing Then
            If Not Conteo2 Is DBNull.Value Then
                _Conteo2 = Conteo2
            End If
        End If
        If Conteo3 IsNot Nothing Then
            If Not Conteo3 Is DBNull.Value Then
                _Conteo3 = Conteo3
            End If
        End If
        If Conteo4 IsNot Nothing Then
            If Not Conteo4 Is DBNull.Value Then
                _Conteo4 = Conteo4
            End If
        End If
        If Conteo5 IsNot Nothing Then
            If Not Conteo5 Is DBNull.Value Then
                _Conteo5 = Conteo5
            End If
        End If
        If Estado IsNot Nothing Then
            If Not Estado Is DBNull.Value Then
                _Estado = Estado
            End If
        End If
        If FechaCreacion IsNot Nothing Then
            If Not FechaCreacion Is DBNull.Value Then
                _FechaCreacion = FechaCreacion
            End If
        End If
        If CreadoPor IsNot Nothing Then
            If Not CreadoPor Is DBNull.Value Then
                _CreadoPor = CreadoPor
            End If
        End If

    End Sub


#Region "Props"

    Public Property IdInventario As Integer
        Get
            Return _IdInventario
        End Get
        Set(value As Integer)
            _IdInventario = value
        End Set
    End Property

    Public Property Denominacion As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property NoConteos As Integer
        Get
            Return _NoConteos
        End Get
        Set(value As Integer)
            _NoConteos = value
        End Set
    End Property

    Public Property IdAlmacen As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property HoraInicio As DateTime
        Get
            Return _HoraInicio
        End Get
        Set(value As DateTime)
            _HoraInicio = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    ''' <summary>
    ''' Only the constructor writes the fields behind this and the read-only properties below, so
    ''' their values stay fixed for the life of the object.
    ''' </summary>
    Public ReadOnly Property TUbicaciones As Integer
        Get
            Return _TUbicaciones
        End Get
    End Property


    ''' <summary>
    ''' Returns the larger of the stored total and EtiquetasWC, so the result never drops below
    ''' EtiquetasWC. Example: a total of 100 with 120 in EtiquetasWC reports 120.
    ''' </summary>
    Public ReadOnly Property TEtiquetas As Integer
        Get
            If _EtiquetasWC > _TEtiquetas Then
                Return _EtiquetasWC
            Else
                Return _TEtiquetas
            End If
        End Get
    End Property

    Public ReadOnly Property EtiquetasWC As Integer
        Get
            Return _EtiquetasWC
        End Get
    End Property

    Public ReadOnly Property Conteo1 As Integer
        Get
            Return _Conteo1
        End Get
    End Property

    Public ReadOnly Property Conteo2 As Integer
        Get
            Return _Conteo2
        End Get
    End Property

    Public ReadOnly Property Conteo3 As Integer
        Get
            Return _Conteo3
        End Get
    End Property

    Public ReadOnly Property Conteo4 As Integer
        Get
            Return _Conteo4
        End Get
    End Property

    Public ReadOnly Property Conteo5 As Integer
        Get
            Return _Conteo5
        End Get
    End Property

    Public Property FechaCreacion As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(value As DateTime)
            _FechaCreacion = value
        End Set
    End Property

    Public Property CreadoPor As String
        Get
            Return _CreadoPor
        End Get
        Set(value As String)
            _CreadoPor = value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 when either count is 0, which also avoids dividing by zero, or when the state is
    ''' "CE". Returns 1 when EtiquetasWC exceeds the total, and otherwise the ratio, e.g. 30 of 120
    ''' gives 0.25. A Nothing state compares as an empty string, so it does not throw.
    ''' </summary>
    Public ReadOnly Property PTotal As Single
        Get
            If _TEtiquetas = 0 Or _EtiquetasWC = 0 Or _Estado = "CE" Then
                Return 0
            ElseIf _EtiquetasWC > _TEtiquetas Then
                Return 1
            Else
                ' The / operator on two Integers yields a Double, which is narrowed to Single on
                ' return, so 30/120 stays 0.25 instead of truncating to 0.
                Return _EtiquetasWC / _TEtiquetas
            End If

        End Get

    End Property
    Public Property Usuarios As List(Of InvFiscalUsuarioBE)
        Get
            Return _Usuarios
        End Get
        Set(value As List(Of InvFiscalUsuarioBE))
            _Usuarios = value
        End Set
    End Property

    Public Property Ordenes As List(Of OrdenInvFiscalBE)
        Get
            Return _Ordenes
        End Get
        Set(value As List(Of OrdenInvFiscalBE))
            _Ordenes = value
        End Set
    End Property

    ''' <summary>
    ''' Indexed overload: the getter builds a new list of the orders whose Conteo equals the
    ''' argument. Adding to or removing from that list leaves _Ordenes unchanged, though the order
    ''' objects themselves are shared.
    ''' </summary>
    Public Property Ordenes(ByVal conteo As Short) As List(Of OrdenInvFiscalBE)
        Get
            'Filtrado por conteo
            Dim c2 As New List(Of OrdenInvFiscalBE)
            For Each item In _Ordenes
                If item.Conteo = conteo Then
                    c2.Add(item)
                End If
            Next
            Return c2
        End Get
        Set(value As List(Of OrdenInvFiscalBE))
            ' Removes every order of that count first, then appends value at the end. Example:
            ' orders with counts 1, 1, 2 given three new orders for count 1 become the count-2
            ' order followed by the three new ones. Items are appended whatever their own Conteo,
            ' and a Nothing value makes AddRange throw after the removal has already happened.
            _Ordenes.RemoveAll(Function(o) o.Conteo = conteo)
            _Ordenes.AddRange(value)
        End Set
    End Property

    Public Property Conteos As List(Of InvFiscalResultadoBE)
        Get
            Return _Conteos
        End Get
        Set(value As List(Of InvFiscalResultadoBE))
            ' Replaces the list reference, so a list obtained earlier from the getter no longer
            ' reflects this object.
            _Conteos = value
        End Set
    End Property

#End Region
End Class
