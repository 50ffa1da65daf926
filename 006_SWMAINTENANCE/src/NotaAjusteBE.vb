''' <summary>
''' Holds a header record plus a list of DetNotaAjusteBE lines, kept in private backing fields
''' behind read/write properties. The constructor takes each header column as an Object and converts
''' it only when it is neither Nothing nor DBNull; otherwise the field keeps its default. The detail
''' list is never touched by the constructor and is attached afterwards through Detalle.
''' </summary>
Public Class NotaAjusteBE

    Private _IdNota As Integer
    Private _Documento As String
    Private _Observacion As String
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _Estado As String
    Private _FechaProceso As DateTime
    Private _CreadoPor As String
    Private _FechaCreacion As DateTime

    ''' <summary>
    ''' Starts as Nothing, because neither the constructor nor the property creates a list, so
    ''' Detalle must be assigned before lines are added to it.
    ''' </summary>
    Private _Detalle As List(Of DetNotaAjusteBE)


    ''' <summary>
    ''' Arguments are ByRef yet only read. Integer fields use CInt, which rounds halves to even, so
    ''' a Decimal 2.5 becomes 2 and 3.5 becomes 4. Text such as "12" also converts, while
    ''' non-numeric text throws InvalidCastException.
    ''' </summary>
    Public Sub New(
                   Optional ByRef IdNota As Object = Nothing,
                   Optional ByRef Documento As Object = Nothing,
                   Optional ByRef Observacion As Object = Nothing,
                   Optional ByRef IdPropietario As Object = Nothing,
                   Optional ByRef IdAlmacen As Object = Nothing,
                   Optional ByRef Estado As Object = Nothing,
                   Optional ByRef FechaProceso As Object = Nothing,
                   Optional ByRef CreadoPor As Object = Nothing,
                   Optional ByRef FechaCreacion As Object = Nothing)

        ' Through this nested check, a DBNull column leaves _IdNota at 0, the same as omitting the
        ' argument, so 0 cannot tell a missing id from a real one.
        If IdNota IsNot Nothing Then
            If IdNota IsNot DBNull.Value Then _IdNota = CInt(IdNota)

        End If


        If Documento IsNot Nothing Then
            If Documento IsNot DBNull.Value Then _Documento = CStr(Documento)
        End If


        If Observacion IsNot Nothing Then
            If Observacion IsNot DBNull.Value Then _Observacion = CStr(Observacion)
        End If

        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = CInt(IdPropietario)
        End If

        If IdAlmacen IsNot Nothing Then
            If IdAlmacen IsNot DBNull.Value Then _IdAlmacen = CInt(IdAlmacen)
        End If

        If Estado IsNot Nothing Then
            If Estado IsNot DBNull.Value Then _Estado = CStr(Estado)
        End If

        ' Skipped dates stay at DateTime.MinValue rather than Nothing, since both date fields are
        ' non-nullable DateTime.
        If FechaProceso IsNot Nothing Then
            If FechaProceso IsNot DBNull.Value Then _FechaProceso = CDate(FechaProceso)
        End If

        If CreadoPor IsNot Nothing Then
            If CreadoPor IsNot DBNull.Value Then _CreadoPor = CStr(CreadoPor)
        End If

        If FechaCreacion IsNot Nothing Then
            If FechaCreacion IsNot DBNull.Value Then _FechaCreacion = CDate(FechaCreacion)
        End If

    End Sub

    Public Property IdNota() As Integer
        Get
            Return _IdNota
        End Get
        Set(ByVal Value As Integer)
            _IdNota = Value
        End Set
    End Property

    Public Property Documento() As String
        Get
            Return _Documento
        End Get
        Set(ByVal Value As String)
            _Documento = Value
        End Set
    End Property

    Public Property Observacion() As String
        Get
            Return _Observacion
        End Get
        Set(ByVal Value As String)
            _Observacion = Value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario = Value
        End Set
    End Property

    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal Value As Integer)
            _IdAlmacen = Value
        End Set
    End Property

    Public Property CreadoPor() As String
        Get
            Return _CreadoPor
        End Get
        Set(ByVal Value As String)
            _CreadoPor = Value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal Value As String)
            _Estado = Value
        End Set
    End Property

    Public Property FechaProceso() As DateTime
        Get
            Return _FechaProceso
        End Get
        Set(ByVal Value As DateTime)
            _FechaProceso = Value
        End Set
    End Property

    Public Property FechaCreacion() As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal Value As DateTime)
            _FechaCreacion = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the stored list itself, so changes made through it show up on this
    ''' object. Setting Nothing removes the list again.
    ''' </summary>
    Public Property Detalle() As List(Of DetNotaAjusteBE)
        Get
            Return _Detalle
        End Get
        Set(ByVal Value As List(Of DetNotaAjusteBE))
            _Detalle = Value
        End Set
    End Property

End Class
