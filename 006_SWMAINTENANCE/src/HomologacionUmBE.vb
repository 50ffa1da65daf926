' Holds an id, a unit-of-measure id and a code. A Tercero and a UnidadMedida object are attached
' afterwards through properties. The two descriptor properties turn those attached objects into
' display text and fall back to an empty string when an object is missing.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class HomologacionUmBE
   #Region " Private Fields "
       Private _Id As Int32
       Private _IdUm As Int32
       Private _Codigo As String
       Private _Tercero As TerceroBE
       Private _UnidadMedida As UnidadMedidaBE
   #End Region '  Private Fields
     
   #Region " Constructors / Destructors "
       Public Sub New()
       End Sub
       ''' <summary>
       ''' Stores the three values exactly as given, with no null or DBNull handling. Tercero and
       ''' UnidadMedida stay Nothing until a caller assigns them.
       ''' </summary>
       Public Sub New(Id As Int32, IdUm As Int32, Codigo As String)
           Me._Id = Id
           Me._IdUm = IdUm
           Me._Codigo = Codigo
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
       Public Property IdUm() As Int32
           Get
               Return Me._IdUm
           End Get
           Set(ByVal value As Int32)
               Me._IdUm = value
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
       Public Property Tercero() As TerceroBE
           Get
               Return Me._Tercero
           End Get
           Set(ByVal value As TerceroBE)
               Me._Tercero = value
           End Set
       End Property
       ''' <summary>
       ''' Returns the attached Tercero's NombreCompleto. The null check goes through the Tercero
       ''' property, which returns the same field that is read afterwards.
       ''' </summary>
       Public ReadOnly Property PropietarioDescriptor() As String
           Get
               If Tercero IsNot Nothing Then
                   Return Me._Tercero.NombreCompleto
               Else
                   Return ""
               End If
           End Get
       End Property
       Public Property UnidadMedida() As UnidadMedidaBE
           Get
               Return Me._UnidadMedida
           End Get
           Set(ByVal value As UnidadMedidaBE)
               Me._UnidadMedida = value
           End Set
       End Property
       ''' <summary>
       ''' Returns Descripcion from the attached unit of measure, or an empty string before
       ''' UnidadMedida is assigned. It does not look anything up from IdUm.
       ''' </summary>
       Public ReadOnly Property UnidadDescriptor() As String
           Get
               If Me._UnidadMedida IsNot Nothing Then
                   Return Me._UnidadMedida.Descripcion
               Else
                   Return ""
               End If
           End Get
       End Property
#End Region '  Public Properties
   End Class 
