' Holds one driver record. The constructor turns loosely typed inputs into typed fields. The
' Tercero and Categoria objects are attached later through their properties. Documento and Nombre
' build display text from the attached Tercero and return an empty string until it is set.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class ConductorBE
	#Region " Private Fields "
	Private _IdConductor as Int32
       Private _IdTercero as Int32
       Private _NoLicencia as String 
	Private _IdCategoriaLicencia as Int32
	Private _Estado as String
	Private _Tercero as TerceroBE
	Private _Categoria as CategoriaLicenciaBE
       #End Region '  Private Fields
     
       #Region " Constructors / Destructors "
       ''' <summary>
       ''' An argument is stored only when it is neither Nothing nor DBNull.Value; otherwise its
       ''' field keeps 0 or Nothing. CInt rounds halves to even and throws InvalidCastException on
       ''' non-numeric text. The ids received here are kept apart from the Tercero and Categoria
       ''' objects, which must be assigned separately.
       ''' </summary>
       Public Sub New(Optional ByRef IdConductor As Object = Nothing, Optional ByRef IdTercero As Object = Nothing, Optional ByRef NoLicencia As Object = Nothing, Optional ByRef IdCategoriaLicencia As Object = Nothing, Optional ByRef Estado As Object = Nothing)
           If Not IdConductor Is Nothing Then
               If Not IdConductor Is DBNull.Value Then
                   _IdConductor = CInt(IdConductor)
               End If
           End If
           If Not IdTercero Is Nothing Then
               If Not IdTercero Is DBNull.Value Then
                   _IdTercero = CInt(IdTercero)
               End If
           End If
           ' The licence number is kept as text through CStr, so a numeric argument is turned into
           ' its string form rather than rejected.
           If Not NoLicencia Is Nothing Then
               If Not NoLicencia Is DBNull.Value Then
                   _NoLicencia = CStr(NoLicencia)
               End If
           End If
           If Not IdCategoriaLicencia Is Nothing Then
               If Not IdCategoriaLicencia Is DBNull.Value Then
                   _IdCategoriaLicencia = CInt(IdCategoriaLicencia)
               End If
           End If
           If Not Estado Is Nothing Then
               If Not Estado Is DBNull.Value Then
                   _Estado = CStr(Estado)
               End If
           End If
       End Sub
       #End Region '  Constructors / Destructors
       #Region " Public Properties "
       Public Property IdConductor() As Int32
           Get
               Return Me._IdConductor
           End Get
           Set(ByVal value As Int32)
               Me._IdConductor = value
           End Set
       End Property
       ''' <summary>
       ''' The constructor never sets this object even though it receives a category id. Assign it
       ''' explicitly whenever the category object is needed.
       ''' </summary>
       Public Property Categoria() As CategoriaLicenciaBE
           Get
               Return Me._Categoria
           End Get
           Set(ByVal value As CategoriaLicenciaBE)
               Me._Categoria = value
           End Set
       End Property
       Public Property Tercero() As TerceroBE
           Get
               Return Me._Tercero
           End Get
           Set(ByVal value As TerceroBE)
               Me._Tercero = value
           End Set
       End Property
       Public Property NoLicencia() As String
           Get
               Return Me._NoLicencia
           End Get
           Set(ByVal value As String)
               Me._NoLicencia = value
           End Set
       End Property
       Public Property Estado() As String
           Get
               Return Me._Estado
           End Get
           Set(ByVal value As String)
               Me._Estado = value
           End Set
       End Property
       ''' <summary>
       ''' Uses the same rule as the client's Nit. For example, Documento "79456123" with Dv "2"
       ''' gives "79456123 - 2". An empty or default Dv leaves only the document, and a missing
       ''' Tercero gives an empty string.
       ''' </summary>
       Public ReadOnly Property Documento() As String
           Get
               If _Tercero Is Nothing Then
                   Return ""
               End If
               Dim resultado As String
               resultado = _Tercero.Documento
               If _Tercero.Dv <> Nothing Then
                   resultado = resultado & " - " & _Tercero.Dv
               End If
               Return resultado
           End Get
       End Property
       ''' <summary>
       ''' Joins the name parts with single spaces and no trimming, so missing surnames leave
       ''' trailing spaces.
       ''' </summary>
       Public ReadOnly Property Nombre() As String
           Get
               If _Tercero Is Nothing Then
                   Return ""
               Else
                   Return _Tercero.Nombres & " " & _Tercero.PrimerApellido & " " & _Tercero.SegundoApellido
               End If
           End Get
       End Property
       #End Region '  Public Properties
       End Class 
