' Holds one vehicle record: its id, plate, make id, vehicle-type id, and maximum weight and
' volume, converted from loosely typed inputs. The Marca and TipoVehiculo objects are attached
' later through properties and are never derived from the ids.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class VehiculoBE
#Region " Private Fields "
	Private _IdVehiculo as Int32
	Private _PlacaVehiculo as String 
	''' <summary>
	''' The make id is kept as text and converted with CStr, while the vehicle-type id is an Int32
	''' converted with CInt.
	''' </summary>
	Private _IdMarca as String 
	Private _Marca as MarcaBE
	Private _IdTipoVehiculo as Int32
	Private _TipoVehiculo as TipoVehiculoBE
	Private _PesoMaximo as Double 
	Private _VolumenMaximo as Double 
#End Region '  Private Fields
   #Region " Constructors / Destructors "
    ''' <summary>
    ''' An argument is stored only when it is neither Nothing nor DBNull.Value. Omitted values leave
    ''' 0, 0.0 or Nothing, depending on the field type.
    ''' </summary>
    Public Sub New(Optional ByRef IdVehiculo As Object = Nothing, Optional ByRef PlacaVehiculo As Object = Nothing, Optional ByRef IdMarca As Object = Nothing, Optional ByRef IdTipoVehiculo As Object = Nothing, Optional ByRef PesoMaximo As Object = Nothing, Optional ByRef VolumenMaximo As Object = Nothing)
           If Not IdVehiculo Is Nothing Then
               If Not IdVehiculo Is DBNull.Value Then
                   _IdVehiculo = CInt(IdVehiculo)
               End If
           End If
        If Not PlacaVehiculo Is Nothing Then
	              If Not PlacaVehiculo Is DBNull.Value Then
                   _PlacaVehiculo = CStr(PlacaVehiculo)
                End If
           End If
        If Not IdMarca Is Nothing Then
	              If Not IdMarca Is DBNull.Value Then
                   _IdMarca = CStr(IdMarca)
                End If
           End If
           If Not IdTipoVehiculo Is Nothing Then
               If Not IdTipoVehiculo Is DBNull.Value Then
                   _IdTipoVehiculo = CInt(IdTipoVehiculo)
               End If
           End If
        ' CDbl parses text with the current culture's decimal separator, so the same string can
        ' give different numbers under different regional settings. Numeric arguments are
        ' converted directly.
        If Not PesoMaximo Is Nothing Then
	              If Not PesoMaximo Is DBNull.Value Then
                   _PesoMaximo = CDbl(PesoMaximo)
                End If
           End If
        If Not VolumenMaximo Is Nothing Then
	              If Not VolumenMaximo Is DBNull.Value Then
                   _VolumenMaximo = CDbl(VolumenMaximo)
                End If
           End If
    End Sub 
   #End Region '  Constructors / Destructors
#Region " Public Properties "
    Public Property PlacaVehiculo() As String 
	    Get
		    Return Me._PlacaVehiculo 
	    End Get
	    Set(ByVal value As String)
		    Me._PlacaVehiculo = value 
	    End Set
    End Property 
    ''' <summary>
    ''' A value of 0 here means either a real zero or a value that was never supplied.
    ''' </summary>
    Public Property PesoMaximo() As Double 
	    Get
		    Return Me._PesoMaximo 
	    End Get
	    Set(ByVal value As Double)
		    Me._PesoMaximo = value 
	    End Set
    End Property 
    Public Property VolumenMaximo() As Double 
	    Get
		    Return Me._VolumenMaximo 
	    End Get
	    Set(ByVal value As Double)
		    Me._VolumenMaximo = value 
	    End Set
    End Property 
    Public Property IdVehiculo() As Int32
		    Get
			    Return Me._IdVehiculo
		    End Get
		    Set(ByVal value As Int32)
			    Me._IdVehiculo = value
		    End Set 
    End Property
    ''' <summary>
    ''' The constructor does not set this; it stays Nothing until a caller assigns a make object.
    ''' </summary>
    Public Property Marca() As MarcaBE
	    Get
		    Return Me._Marca 
	    End Get
	    Set(ByVal value As MarcaBE)
		    Me._Marca = value 
	    End Set
    End Property 
    Public Property TipoVehiculo() As TipoVehiculoBE
	    Get
		    Return Me._TipoVehiculo 
	    End Get
	    Set(ByVal value As TipoVehiculoBE)
		    Me._TipoVehiculo = value 
	    End Set
    End Property 
#End Region '  Public Properties
 End Class 
