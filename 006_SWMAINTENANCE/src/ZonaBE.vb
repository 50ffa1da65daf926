' Holds one zone record with an id, a city id, a code and a description, converted from loosely
' typed inputs. It also holds a city object that callers attach separately through Ciudad.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class ZonaBE
	#Region " Private Fields "
	Private _IdZona as Int32
       Private _IdCiudad as Int32
       Private _Codigo as String 
	Private _Descripcion as String
       Private _Ciudad as CiudadBE
       #End Region '  Private Fields
     
     #Region " Constructors / Destructors "
    ''' <summary>
    ''' An argument is stored only when it is neither Nothing nor DBNull.Value; otherwise its field
    ''' keeps 0 or Nothing. Each field is filled independently, so the order of the checks below has
    ''' no effect on the result.
    ''' </summary>
    Public Sub New(Optional ByRef IdZona As Object = Nothing, Optional ByRef IdCiudad As Object = Nothing, Optional ByRef Codigo As Object = Nothing, _
           Optional ByRef Descripcion As Object = Nothing)
           If Not IdZona Is Nothing Then
               If Not IdZona Is DBNull.Value Then
                   _IdZona = CInt(IdZona)
               End If
           End If
        ' The code goes through CStr, so a numeric argument is stored as text rather than
        ' rejected.
        If Not Codigo Is Nothing Then
	              If Not Codigo Is DBNull.Value Then
                   _Codigo = CStr(Codigo)
                End If
           End If
           ' Assigning IdCiudad does not load Ciudad. The two stay unrelated until a caller sets
           ' Ciudad.
           If Not IdCiudad Is Nothing Then
               If Not IdCiudad Is DBNull.Value Then
                   _IdCiudad = CInt(IdCiudad)
               End If
           End If
           If Not Descripcion Is Nothing Then
               If Not Descripcion Is DBNull.Value Then
                   _Descripcion = CStr(Descripcion)
               End If
           End If
       End Sub
       #End Region '  Constructors / Destructors
       #Region " Public Properties "
       Public Property IdZona() As Int32
           Get
               Return Me._IdZona
           End Get
           Set(ByVal value As Int32)
               Me._IdZona = value
           End Set
       End Property
       Public Property Codigo() As String
           Get
               Return Me._Codigo
           End Get
           Set(ByVal value As String)
               Me._Codigo = value
           End Set
       End Property
       Public Property Descripcion() As String
           Get
               Return Me._Descripcion
           End Get
           Set(ByVal value As String)
               Me._Descripcion = value
           End Set
       End Property
       Public Property IdCiudad() As Int32
           Get
               Return Me._IdCiudad
           End Get
           Set(ByVal value As Int32)
               Me._IdCiudad = value
           End Set
       End Property
       ''' <summary>
       ''' It stays Nothing until assigned, and nothing in this class reads it, so callers must
       ''' check for Nothing before using it.
       ''' </summary>
       Public Property Ciudad() As CiudadBE
           Get
               Return Me._Ciudad
           End Get
           Set(ByVal value As CiudadBE)
               Me._Ciudad = value
           End Set
       End Property
#End Region '  Public Properties
   End Class 
