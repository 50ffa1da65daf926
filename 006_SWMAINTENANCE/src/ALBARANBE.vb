' Holds one delivery-note record as a plain data object. The constructor copies each supplied
' value into a backing field or auto-property, and the properties then read and write those
' values. Every constructor argument is optional and typed Object, so a caller can pass raw column
' values straight from a data row. A value that is Nothing or DBNull.Value is skipped, and the
' member keeps its default: 0 for numbers, Date.MinValue for dates and Nothing for strings. No
' member reads another, so properties can be set in any order after construction.
Imports System.ComponentModel.DataAnnotations.Schema

Public Class AlbaranBE
    ''' <summary>
    ''' Backing fields for the properties below. The constructor writes them directly, so no
    ''' property setter runs during construction.
    ''' </summary>
    Private _IdAlbaran As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _FechaEmision As Date
    Private _Documento As String
    Private _IdTipoOrigen As Integer
    Private _DocOrigen As String
    ''' <summary>
    ''' Int32 is the same type as Integer, so these two ids convert and default exactly like the
    ''' other ids.
    ''' </summary>
    Private _IdOrigen As Int32
    Private _IdEmisor As Integer
    Private _IdReceptor As Int32
    Private _IdMovimientoVehiculo As Integer
    Private _Estado As String
    Private _Observaciones As String
    Private _IdMuelle As Integer
    Private _TipoDescr As String

    ''' <summary>
    ''' These five values have no explicit backing field. The constructor sets them through Me so
    ''' that each name resolves to the property and not to the parameter of the same name.
    ''' </summary>
    Public Property DescMuelle As String
    Public Property DescTipoOrigen As String
    Public Property Vehiculo As String
    Public Property Conductor As String
    Public Property Eliminado As String
    ''' <summary>
    ''' The parameter order differs from the field order: IdEmisor comes before IdOrigen, and
    ''' Eliminado before Conductor. Positional callers must follow this signature or use named
    ''' arguments. Each value is assigned with late-bound conversion. For example, a boxed Int64 5
    ''' or the string "5" becomes Integer 5 in _IdAlbaran, while the string "abc" throws
    ''' InvalidCastException and aborts construction.
    ''' </summary>
    Sub New(Optional IdAlbaran As Object = Nothing, Optional IdPropietario As Object = Nothing, Optional IdAlmacen As Object = Nothing, Optional FechaEmision As Object = Nothing, Optional Documento As Object = Nothing, Optional IdTipoOrigen As Object = Nothing, Optional DocOrigen As Object = Nothing, Optional IdEmisor As Object = Nothing, Optional IdOrigen As Object = Nothing, Optional IdReceptor As Object = Nothing, Optional IdMovimientoVehiculo As Object = Nothing, Optional Estado As Object = Nothing, Optional Observaciones As Object = nothing, Optional TipoDescr as Object = nothing, Optional IdMuelle As object = Nothing, Optional DescMuelle As object = Nothing, Optional DescTipoOrigen As object = Nothing, Optional Vehiculo As object = Nothing, Optional Eliminado As object = Nothing, optional Conductor as object = nothing)
        ' Nothing and DBNull are checked separately because a database null arrives as the
        ' DBNull.Value singleton, not as Nothing. Converting DBNull to Integer would throw, so
        ' both cases leave the field at its default.
        If Not IdAlbaran Is Nothing Then
            If Not IdAlbaran Is DBNull.Value Then
                _IdAlbaran = IdAlbaran
            End If
        End If
        if not IdPropietario Is Nothing then
            if not IdPropietario Is DBNull.Value then
                _IdPropietario = IdPropietario
            End if
        End If
        if not IdAlmacen Is Nothing then
            if not IdAlmacen Is DBNull.Value then
                _IdAlmacen = IdAlmacen
            End if
        End If
        if not FechaEmision Is Nothing then
            if not FechaEmision Is DBNull.Value then
                ' The argument must convert to Date, for example a DateTime or a parsable date
                ' string. When it is skipped, the field stays Date.MinValue and reads back as
                ' 1/1/0001.
                _FechaEmision = FechaEmision
            End If
        End If
        If Not Documento Is Nothing Then
            If Not Documento Is DBNull.Value Then
                ' String fields accept any convertible value, so a number passed here is stored as
                ' its text form; for example, 123 becomes "123".
                _Documento = Documento
            End If
        End If
        If Not IdTipoOrigen Is Nothing Then
            If Not IdTipoOrigen Is DBNull.Value Then
                _IdTipoOrigen = IdTipoOrigen
            End If
        End If
        If Not DocOrigen Is Nothing Then
            If Not DocOrigen Is DBNull.Value Then
                _DocOrigen = DocOrigen
            End If
        End If
        If Not IdOrigen Is Nothing Then
            If Not IdOrigen Is DBNull.Value Then
                _IdOrigen = IdOrigen
            End If
        End If
        If Not IdEmisor Is Nothing Then
            If Not IdEmisor Is DBNull.Value Then
                _IdEmisor = IdEmisor
            End If
        End If
        If Not IdReceptor Is Nothing Then
            If Not IdReceptor Is DBNull.Value Then
                _IdReceptor = IdReceptor
            End If
        End If
        If Not IdMovimientoVehiculo Is Nothing Then
            If Not IdMovimientoVehiculo Is DBNull.Value Then
                _IdMovimientoVehiculo = IdMovimientoVehiculo
            End If
        End If
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then
                _Estado = Estado
            End If
        End If
        If Not Observaciones Is Nothing Then
            If Not Observaciones Is DBNull.Value Then
                _Observaciones = Observaciones
            End If
        End If
        If Not TipoDescr Is Nothing Then
            If Not TipoDescr Is DBNull.Value Then
                _TipoDescr = TipoDescr
            End If
        End If
        If Not IdMuelle Is Nothing Then
            If Not IdMuelle Is DBNull.Value Then
                _IdMuelle = IdMuelle
            End If
        End If
        If Not DescMuelle Is Nothing Then
            If Not DescMuelle Is DBNull.Value Then
                ' Me is required here. Without it, the assignment would target the DescMuelle
                ' parameter itself, and the property would stay Nothing.
                Me.DescMuelle = DescMuelle
            End If
        End If
        If not DescTipoOrigen is Nothing then 
            if not DescTipoOrigen Is DBNull.value then
                Me.DescTipoOrigen = DescTipoOrigen
            End if
        End If
        If Not Vehiculo Is Nothing Then
            If Not Vehiculo Is DBNull.value Then
                Me.Vehiculo = Vehiculo
            End If
        End If
        If Not Conductor Is Nothing Then
            If Not Conductor Is DBNull.value Then
                Me.Conductor = Conductor
            End If
        End If
        ' VB identifiers ignore case, so eliminado here is the Eliminado parameter and
        ' Me.eliminado is the Eliminado property. The value is stored as text; for example, a
        ' Boolean True becomes "True".
        If Not eliminado Is Nothing Then
            If Not eliminado Is DBNull.value Then
                Me.eliminado = eliminado
            End If
        End if

    End Sub

    ''' <summary>
    ''' Each property below reads and writes its backing field with no validation, so any value,
    ''' including 0 or Nothing, is accepted after construction.
    ''' </summary>
    Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property
    Property IdAlmacen As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property
    Property IdAlbaran As Integer
        Get
            Return _IdAlbaran
        End Get
        Set(value As Integer)
            _IdAlbaran = value
        End Set
    End Property

    Property FechaEmision As Date
        Get
            Return _FechaEmision
        End Get
        Set(value As Date)
            _FechaEmision = value
        End Set
    End Property

    Property Documento As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            _Documento = value
        End Set
    End Property
    Property DocOrigen As String
        Get
            Return _DocOrigen
        End Get
        Set(value As String)
            _DocOrigen = value
        End Set
    End Property

    Property IdTipoOrigen As Integer
        Get
            Return _IdTipoOrigen
        End Get
        Set(value As Integer)
            _IdTipoOrigen = value
        End Set
    End Property


    Property IdOrigen As Int32
        Get
            Return _IdOrigen
        End Get
        Set(value As Int32)
            _IdOrigen = value
        End Set
    End Property


    Property IdEmisor As Integer
        Get
            Return _IdEmisor
        End Get
        Set(value As Integer)
            _IdEmisor = value
        End Set
    End Property

    Property IdReceptor As Int32
        Get
            Return _IdReceptor
        End Get
        Set(value As Int32)
            _IdReceptor = value
        End Set
    End Property

    Property IdMovimientoVehiculo As Integer
        Get
            Return _IdMovimientoVehiculo
        End Get
        Set(value As Integer)
            _IdMovimientoVehiculo = value
        End Set
    End Property

    Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property
    Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            _Observaciones = value
        End Set
    End Property

    Property TipoDescr As String
        Get
            Return _TipoDescr
        End Get
        Set(value As String)
            _TipoDescr = value
        End Set
    End Property

    Property IdMuelle As Integer
        Get
            Return _IdMuelle
        End Get
        Set(value As Integer)
            _IdMuelle = value
        End Set
    End Property
End Class
