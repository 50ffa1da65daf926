''' <summary>
''' Collects fifteen scalar values as typed fields, plus three related objects (AlmacenBE,
''' PropietarioBE, TiposTareaBE) that only their property setters fill. The constructor takes
''' fifteen untyped arguments and copies each one only when it is neither Nothing nor DBNull.Value.
''' As a result, skipped identifiers and Prioridad read 0, skipped dates read Date.MinValue and
''' skipped strings read Nothing. NombreTiposTareas reads through the attached TiposTareaBE, so
''' TiposTareas must be set before that property is read.
''' </summary>
Public Class TareasBE
    ''' <summary>
    ''' Identifier fields are Integer, so a Decimal or Long passed to the constructor is narrowed at
    ''' run time, and a value beyond Integer range throws OverflowException.
    ''' </summary>
    Private _IdTarea As Integer
    Private _IdTipoTarea As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _Denominacion As String
    Private _Usuario As String
    ''' <summary>
    ''' A date field that is never assigned keeps Date.MinValue, which is how an absent date appears
    ''' to readers of these properties.
    ''' </summary>
    Private _FechaVigencia As Date
    Private _Prioridad As Integer
    Private _HoraInicio As Date
    Private _HoraFinal As Date
    Private _Estado As String
    Private _CreadoPor As String
    Private _FechaCreacion As Date
    Private _ModificadoPor As String
    Private _FechaModificacion As Date

    ''' <summary>
    ''' These three objects start as Nothing and change only through their setters. The constructor
    ''' never builds them from IdAlmacen, IdPropietario or IdTipoTarea, so each Id and its object
    ''' are held separately and never checked against each other.
    ''' </summary>
    Private _Almacen As AlmacenBE
    Private _Propietario As PropietarioBE
    Private _TiposTareas As TiposTareaBE
    ''' <summary>
    ''' The parameters have no As clause, so each is an Object and is converted to its field type
    ''' when assigned; a failed conversion throws from New, and no instance is returned.
    ''' </summary>
    Public Sub New(Optional ByVal IdTarea = Nothing, Optional ByVal IdTipoTarea = Nothing, Optional ByVal IdPropietario = Nothing _
                   , Optional ByVal IdAlmacen = Nothing, Optional ByVal Denominacion = Nothing, Optional ByVal Usuario = Nothing _
                   , Optional ByVal FechaVigencia = Nothing, Optional ByVal Prioridad = Nothing, Optional ByVal HoraInicio = Nothing _
                   , Optional ByVal HoraFinal = Nothing, Optional ByVal Estado = Nothing, Optional ByVal CreadoPor = Nothing _
                   , Optional ByVal FechaCreacion = Nothing, Optional ByVal ModificadoPor = Nothing, Optional ByVal FechaModificacion = Nothing)

        ' A Decimal such as 15D from a numeric column converts to 15; only the Nothing and DBNull
        ' cases are skipped.
        If Not IdTarea Is Nothing Then
            If Not IdTarea Is DBNull.Value Then
                _IdTarea = IdTarea
            End If
        End If
        If Not IdTipoTarea Is Nothing Then
            If Not IdTipoTarea Is DBNull.Value Then
                _IdTipoTarea = IdTipoTarea
            End If
        End If
        ' IdAlmacen is handled before IdPropietario, the reverse of the parameter order; each
        ' check is independent, so the order does not change the result.
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If
        If Not Usuario Is Nothing Then
            If Not Usuario Is DBNull.Value Then
                _Usuario = Usuario
            End If
        End If
        If Not FechaVigencia Is Nothing Then
            If Not FechaVigencia Is DBNull.Value Then
                _FechaVigencia = FechaVigencia
            End If
        End If
        ' Prioridad is Integer, so a fractional argument is rounded by Visual Basic's conversion,
        ' which rounds halves to even: 2.5 becomes 2 and 3.5 becomes 4.
        If Not Prioridad Is Nothing Then
            If Not Prioridad Is DBNull.Value Then
                _Prioridad = Prioridad
            End If
        End If
        If Not HoraInicio Is Nothing Then
            If Not HoraInicio Is DBNull.Value Then
                _HoraInicio = HoraInicio
            End If
        End If
        If Not HoraFinal Is Nothing Then
            If Not HoraFinal Is DBNull.Value Then
                _HoraFinal = HoraFinal
            End If
        End If
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then
                _Estado = Estado
            End If
        End If
        If Not CreadoPor Is Nothing Then
            If Not CreadoPor Is DBNull.Value Then
                _CreadoPor = CreadoPor
            End If
        End If
        If Not FechaCreacion Is Nothing Then
            If Not FechaCreacion Is DBNull.Value Then
                _FechaCreacion = FechaCreacion
            End If
        End If
        If Not ModificadoPor Is Nothing Then
            If Not ModificadoPor Is DBNull.Value Then
                _ModificadoPor = ModificadoPor
            End If
        End If
        If Not FechaModificacion Is Nothing Then
            If Not FechaModificacion Is DBNull.Value Then
                _FechaModificacion = FechaModificacion
            End If
        End If
    End Sub
    Public Property IdTarea() As Integer
        Get
            Return _IdTarea
        End Get
        Set(ByVal value As Integer)
            _IdTarea = value
        End Set
    End Property
    ''' <summary>
    ''' IdTipoTarea is exposed as String over an Integer field. The getter turns 7 into "7", and the
    ''' setter parses text back, so "12" stores 12 while non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Public Property IdTipoTarea() As String
        Get
            Return _IdTipoTarea
        End Get
        Set(ByVal value As String)
            _IdTipoTarea = value
        End Set
    End Property
    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set(ByVal value As String)
            _Usuario = value
        End Set
    End Property
    Public Property FechaVigencia() As Date
        Get
            Return _FechaVigencia
        End Get
        Set(ByVal value As Date)
            _FechaVigencia = value
        End Set
    End Property
    Public Property Prioridad() As Integer
        Get
            Return _Prioridad
        End Get
        Set(ByVal value As Integer)
            _Prioridad = value
        End Set
    End Property
    Public Property HoraInicio() As Date
        Get
            Return _HoraInicio
        End Get
        Set(ByVal value As Date)
            _HoraInicio = value
        End Set
    End Property
    Public Property HoraFinal() As Date
        Get
            Return _HoraFinal
        End Get
        Set(ByVal value As Date)
            _HoraFinal = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property
    Public Property CreadoPor() As String
        Get
            Return _CreadoPor
        End Get
        Set(ByVal value As String)
            _CreadoPor = value
        End Set
    End Property
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            _FechaCreacion = value
        End Set
    End Property
    Public Property ModificadoPor() As String
        Get
            Return _ModificadoPor
        End Get
        Set(ByVal value As String)
            _ModificadoPor = value
        End Set
    End Property
    Public Property FechaModificacion() As Date
        Get
            Return _FechaModificacion
        End Get
        Set(ByVal value As Date)
            _FechaModificacion = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the AlmacenBE reference it is given, so later changes made to that object are visible
    ''' through this property.
    ''' </summary>
    Public Property Almacen() As AlmacenBE
        Get
            Return _Almacen
        End Get
        Set(ByVal value As AlmacenBE)
            _Almacen = value
        End Set
    End Property
    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            _Propietario = value
        End Set
    End Property
    Public Property TiposTareas() As TiposTareaBE
        Get
            Return _TiposTareas
        End Get
        Set(ByVal value As TiposTareaBE)
            _TiposTareas = value
        End Set
    End Property
    ''' <summary>
    ''' Reads Nombre from the attached TiposTareaBE; if TiposTareas was never set, _TiposTareas is
    ''' Nothing and this getter throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property NombreTiposTareas() As String
        Get
            Return _TiposTareas.Nombre
        End Get
    End Property
End Class
