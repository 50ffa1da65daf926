' Turns one row from an Oracle data reader into an object holding an id, an owner id, a client id
' and a name. A parameterless constructor also lets callers build an instance by hand through the
' properties.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class HomologacionClienteBE
#Region " Private Fields "
	Private _Id as Int32
    Private _IdPropietario as Int32
    Private _IdCliente as Int32
    Private _Nombre as String 

   #End Region '  Private Fields

#Region " Constructors / Destructors "
    Public Sub New()
    End Sub 
    ''' <summary>
    ''' The reader must already be positioned on a row that has ID, ID_PROPIETARIO, ID_CLIENTE and
    ''' NOMBRE columns. A missing column name makes reader.Item throw.
    ''' </summary>
    Public Sub New(ByVal reader as OracleDataReader)
           ' ID is converted without a DBNull check, so a null ID throws InvalidCastException. A
           ' null in any of the other three columns just leaves 0 or Nothing.
           _Id = CInt(reader.Item("ID"))
           If Not reader.Item("ID_PROPIETARIO") Is DBNull.Value Then _IdPropietario = CInt(reader.Item("ID_PROPIETARIO"))
           If Not reader.Item("ID_CLIENTE") Is DBNull.Value Then _IdCliente = CInt(reader.Item("ID_CLIENTE"))
           If Not reader.Item("NOMBRE") Is DBNull.Value Then _Nombre = CStr(reader.Item("NOMBRE"))
       End Sub 
   #End Region '  Constructors / Destructors

#Region " Public Properties "
    Public Property Id() As Int32
		    Get
			    Return Me._Id
		    End Get
		    Set(ByVal value As Int32)
			    Me._Id = value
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
    Public Property IdCliente() As Int32
	    Get
		    Return Me._IdCliente 
	    End Get
	    Set(ByVal value As Int32)
		    Me._IdCliente = value 
	    End Set
    End Property 
    Public Property Nombre() As String 
	    Get
		    Return Me._Nombre 
	    End Get
	    Set(ByVal value As String)
		    Me._Nombre = value 
	    End Set
    End Property 
  #End Region '  Public Properties


   End Class 
