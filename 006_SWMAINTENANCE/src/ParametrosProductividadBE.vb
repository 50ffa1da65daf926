' Holds one parameter set keyed by owner, warehouse and task type. It carries five integer levels,
' a measurement type, and creator and modifier names. The constructor converts loosely typed
' inputs into these fields, and the related owner, warehouse and task-type objects are attached
' afterwards through properties. Three read-only name properties turn those objects into display
' text and return an empty string until each object is assigned. The ids and the attached objects
' are independent, so updating one does not change the other.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class ParametrosProductividadBE
#Region " Private Fields "
	Private _IdParametroTarea as Int32
	Private _IdPropietario as Int32
	Private _IdAlmacen as Int32
	Private _IdTipoTarea as Int32
	''' <summary>
	''' The five levels below are stored exactly as given. The class neither orders them nor checks
	''' that they agree with each other, so any rule between them has to be enforced by callers.
	''' </summary>
	Private _NSobresaliente as Int32
	Private _NExede as Int32
	Private _NCumple as Int32
	Private _NPorDebajo as Int32
	Private _NInsatisfactorio as Int32
	''' <summary>
	''' The measurement type is free text. Nothing in this class restricts which values it may take.
	''' </summary>
	Private _TipoMedicion as String 
	Private _CreadoPor as String 
	Private _ModificadoPor as String 
	Private _Propietario as PropietarioBE
	Private _Almacen as AlmacenBE
	Private _TiposTarea as TiposTareaBE
#End Region '  Private Fields

   #Region " Constructors / Destructors "
    ''' <summary>
    ''' Unlike the other constructors in this group, these arguments are ByVal. Each one is stored
    ''' only when it is neither Nothing nor DBNull.Value. Omitted values leave 0 or Nothing, so a
    ''' level of 0 cannot be told apart from a level that was never supplied.
    ''' </summary>
    Public Sub New(Optional ByVal IdParametroTarea As Object = Nothing, Optional ByVal IdPropietario As Object = Nothing, Optional ByVal IdAlmacen As Object = Nothing, Optional ByVal IdTipoTarea As Object = Nothing, Optional ByVal NSobresaliente As Object = Nothing, Optional ByVal NExede As Object = Nothing, Optional ByVal NCumple As Object = Nothing, Optional ByVal NPorDebajo As Object = Nothing, Optional ByVal NInsatisfactorio As Object = Nothing, Optional ByVal TipoMedicion As Object = Nothing, Optional ByVal CreadoPor As Object = Nothing, Optional ByVal ModificadoPor As Object = Nothing)
           If Not IdParametroTarea Is Nothing Then
               If Not IdParametroTarea Is DBNull.Value Then
                   _IdParametroTarea = CInt(IdParametroTarea)
               End If
           End If
           If Not IdPropietario Is Nothing Then
               If Not IdPropietario Is DBNull.Value Then
                   _IdPropietario = CInt(IdPropietario)
               End If
           End If
           If Not IdAlmacen Is Nothing Then
               If Not IdAlmacen Is DBNull.Value Then
                   _IdAlmacen = CInt(IdAlmacen)
               End If
           End If
           If Not IdTipoTarea Is Nothing Then
               If Not IdTipoTarea Is DBNull.Value Then
                   _IdTipoTarea = CInt(IdTipoTarea)
               End If
           End If
           ' CInt rounds a fractional level to the nearest integer with halves to even, so 4.5 is
           ' stored as 4 and 5.5 as 6. Text that is not a number raises InvalidCastException
           ' before the remaining fields are filled.
           If Not NSobresaliente Is Nothing Then
               If Not NSobresaliente Is DBNull.Value Then
                   _NSobresaliente = CInt(NSobresaliente)
               End If
           End If
           If Not NExede Is Nothing Then
               If Not NExede Is DBNull.Value Then
                   _NExede = CInt(NExede)
               End If
           End If
           If Not NCumple Is Nothing Then
               If Not NCumple Is DBNull.Value Then
                   _NCumple = CInt(NCumple)
               End If
           End If
           If Not NPorDebajo Is Nothing Then
               If Not NPorDebajo Is DBNull.Value Then
                   _NPorDebajo = CInt(NPorDebajo)
               End If
           End If
           If Not NInsatisfactorio Is Nothing Then
               If Not NInsatisfactorio Is DBNull.Value Then
                   _NInsatisfactorio = CInt(NInsatisfactorio)
               End If
           End If
           ' CStr turns a non-string argument into its text form, so a numeric measurement type is
           ' stored as digits.
           If Not TipoMedicion Is Nothing Then
               If Not TipoMedicion Is DBNull.Value Then
                   _TipoMedicion = CStr(TipoMedicion)
               End If
           End If
           ' The creator and modifier are plain strings. The constructor records whatever it
           ' receives, and nothing here fills them automatically.
           If Not CreadoPor Is Nothing Then
               If Not CreadoPor Is DBNull.Value Then
                   _CreadoPor = CStr(CreadoPor)
               End If
           End If
           If Not ModificadoPor Is Nothing Then
               If Not ModificadoPor Is DBNull.Value Then
                   _ModificadoPor = CStr(ModificadoPor)
               End If
           End If
       End Sub
   #End Region '  Constructors / Destructors
#Region " Public Properties "
    Public Property IdParametroTarea() As Int32
	    Get
		    Return Me._IdParametroTarea 
	    End Get
	    Set(ByVal value As Int32)
		    Me._IdParametroTarea = value 
	    End Set
    End Property 
    Public Property IdPropietario() As Int32
	    Get
		    Return Me._IdPropietario 
	    End Get
	    Set(ByVal value As Int32)
		    Me._IdPropietario = value 
	    End Set
    End Property 
    Public Property IdAlmacen() As Int32
	    Get
		    Return Me._IdAlmacen 
	    End Get
	    Set(ByVal value As Int32)
		    Me._IdAlmacen = value 
	    End Set
    End Property 
    Public Property IdTipoTarea() As Int32
	    Get
		    Return Me._IdTipoTarea 
	    End Get
	    Set(ByVal value As Int32)
		    Me._IdTipoTarea = value 
	    End Set
    End Property 
    Public Property NSobresaliente() As Int32
	    Get
		    Return Me._NSobresaliente 
	    End Get
	    Set(ByVal value As Int32)
		    Me._NSobresaliente = value 
	    End Set
    End Property 
    Public Property NExede() As Int32
	    Get
		    Return Me._NExede 
	    End Get
	    Set(ByVal value As Int32)
		    Me._NExede = value 
	    End Set
    End Property 
    Public Property NCumple() As Int32
	    Get
		    Return Me._NCumple 
	    End Get
	    Set(ByVal value As Int32)
		    Me._NCumple = value 
	    End Set
    End Property 
    Public Property NPorDebajo() As Int32
	    Get
		    Return Me._NPorDebajo 
	    End Get
	    Set(ByVal value As Int32)
		    Me._NPorDebajo = value 
	    End Set
    End Property 
    Public Property NInsatisfactorio() As Int32
	    Get
		    Return Me._NInsatisfactorio 
	    End Get
	    Set(ByVal value As Int32)
		    Me._NInsatisfactorio = value 
	    End Set
    End Property 
    Public Property TipoMedicion() As String 
	    Get
		    Return Me._TipoMedicion 
	    End Get
	    Set(ByVal value As String)
		    Me._TipoMedicion = value 
	    End Set
    End Property 
    Public Property CreadoPor() As String 
	    Get
		    Return Me._CreadoPor 
	    End Get
	    Set(ByVal value As String)
		    Me._CreadoPor = value 
	    End Set
    End Property 
    Public Property ModificadoPor() As String 
	    Get
		    Return Me._ModificadoPor 
	    End Get
	    Set(ByVal value As String)
		    Me._ModificadoPor = value 
	    End Set
    End Property 
    ''' <summary>
    ''' The constructor never sets this object. NombrePropietario reads it, and it is kept separate
    ''' from IdPropietario.
    ''' </summary>
    Public Property Propietario() As PropietarioBE
	    Get
		    Return Me._Propietario 
	    End Get
	    Set(ByVal value As PropietarioBE)
		    Me._Propietario = value 
	    End Set
    End Property 
    ''' <summary>
    ''' It stays Nothing until assigned. Only NombreAlmacen reads it, and it does not follow changes
    ''' to IdAlmacen.
    ''' </summary>
    Public Property Almacen() As AlmacenBE
	    Get
		    Return Me._Almacen 
	    End Get
	    Set(ByVal value As AlmacenBE)
		    Me._Almacen = value 
	    End Set
    End Property 
        Public Property TiposTarea() As TiposTareaBE
	    Get
		    Return Me._TiposTarea 
	    End Get
	    Set(ByVal value As TiposTareaBE)
		    Me._TiposTarea = value 
	    End Set
    End Property 
#End Region '  Public Properties
    ''' <summary>
    ''' Returns the attached warehouse's Denominacion, or an empty string when no warehouse is
    ''' attached.
    ''' </summary>
    Public ReadOnly Property NombreAlmacen() As String
           Get
               If Me._Almacen IsNot Nothing Then
                   Return Me._Almacen.Denominacion
               Else
                   Return ""
               End If
           End Get
       End Property

       ''' <summary>
       ''' Returns the attached owner's Nombre, or an empty string before Propietario is assigned.
       ''' </summary>
       Public ReadOnly Property NombrePropietario() As String
           Get
               If Me._Propietario IsNot Nothing Then
                   Return Me._Propietario.Nombre
               Else
                   Return ""
               End If
           End Get
       End Property
       ''' <summary>
       ''' Returns the attached task type's Nombre, or an empty string before TiposTarea is
       ''' assigned.
       ''' </summary>
       Public ReadOnly Property NombreTiposTarea() As String
           Get
               If Me._TiposTarea IsNot Nothing Then
                   Return Me._TiposTarea.Nombre
               Else
                   Return ""
               End If
           End Get
       End Property
   End Class 
