''' <summary>
''' Represents one location as a flat record of integers and strings, plus optional links to its
''' PasilloBE and ProductoBE. The constructor fills the scalar fields from possibly-null raw values,
''' and Pasillo and Producto are attached afterwards. CodigoPasillo, DenominacionSeccion,
''' ProductoDescriptor, ToString and Descriptor all read through those links, giving empty text or
''' an empty code part when a link is absent. Sorting goes through CompareTo, which orders by
''' CodigoPasillo, then Altura, Columna and Profundidad, so Pasillo must be set before sorting for
''' locations to group by corridor code.
''' </summary>
Public Class UbicacionBE
    Implements IComparable

    ''' <summary>
    ''' This field is Shared and public, so assigning it changes the value seen by all code that
    ''' reads UbicacionBE.TABLE_NAME. Nothing in this class reads it.
    ''' </summary>
    Public Shared TABLE_NAME As String = "UBICACIONES"

#Region "Constructor"

    ''' <summary>
    ''' Every argument is optional and is skipped when it is Nothing or DBNull.Value, leaving 0 in
    ''' integer fields and Nothing in string fields. Values are converted implicitly: integer fields
    ''' accept numeric text, and a Double such as 2.5 is rounded to even, giving 2. TipoEstanteria
    ''' is stored as text even when it is passed as a number.
    ''' </summary>
    Public Sub New(Optional ByRef IdUbicacion As Object = Nothing, Optional ByRef Tipo As Object = Nothing, Optional ByRef IdPasillo As Object = Nothing, Optional ByRef Columna As Object = Nothing, Optional ByRef Altura As Object = Nothing, Optional ByRef Profundidad As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef IdProducto As Object = Nothing, Optional ByRef AlturaPaleta As Object = Nothing, Optional ByRef AnchuraPaleta As Object = Nothing, Optional ByRef Multireferencia As Object = Nothing, Optional ByRef TipoEstanteria As Object = Nothing, Optional ByRef Estado As Object = Nothing, Optional ByRef IdAreaEntrada As Object = Nothing, Optional ByRef IdAreaPicking As Object = Nothing, Optional ByRef IdAreaReposicion As Object = Nothing)

        If Not IdUbicacion Is Nothing Then
            If Not IdUbicacion Is DBNull.Value Then Me._IdUbicacion = IdUbicacion
        End If

        If Not Tipo Is Nothing Then
            If Not Tipo Is DBNull.Value Then Me._Tipo = Tipo
        End If

        If Not IdPasillo Is Nothing Then
            If Not IdPasillo Is DBNull.Value Then Me._IdPasillo = IdPasillo
        End If

        If Not Columna Is Nothing Then
            If Not Columna Is DBNull.Value Then Me._Columna = Columna
        End If

        If Not Altura Is Nothing Then
            If Not Altura Is DBNull.Value Then Me._Altura = Altura
        End If

        If Not Profundidad Is Nothing Then
            If Not Profundidad Is DBNull.Value Then Me._Profundidad = Profundidad
        End If

        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then Me._IdPropietario = IdPropietario
        End If

        If Not IdProducto Is Nothing Then
            If Not IdProducto Is DBNull.Value Then Me._IdProducto = IdProducto
        End If

        If Not AlturaPaleta Is Nothing Then
            If Not AlturaPaleta Is DBNull.Value Then Me._AlturaPaleta = AlturaPaleta
        End If

        If Not AnchuraPaleta Is Nothing Then
            If Not AnchuraPaleta Is DBNull.Value Then Me._AnchuraPaleta = AnchuraPaleta
        End If

        If Not Multireferencia Is Nothing Then
            If Not Multireferencia Is DBNull.Value Then Me._Multireferencia = Multireferencia
        End If

        If Not TipoEstanteria Is Nothing Then
            If Not TipoEstanteria Is DBNull.Value Then Me._TipoEstanteria = TipoEstanteria
        End If

        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then Me._Estado = Estado
        End If

        If Not IdAreaEntrada Is Nothing Then
            If Not IdAreaEntrada Is DBNull.Value Then Me._IdAreaEntrada = IdAreaEntrada
        End If

        If Not IdAreaPicking Is Nothing Then
            If Not IdAreaPicking Is DBNull.Value Then Me._IdAreaPicking = IdAreaPicking
        End If

        If Not IdAreaReposicion Is Nothing Then
            If Not IdAreaReposicion Is DBNull.Value Then Me._IdAreaReposicion = IdAreaReposicion
        End If

    End Sub

    ''' <summary>
    ''' Compares each key only when all earlier keys are equal. For example, within the same
    ''' corridor code, a location at column 1, height 3 sorts after one at column 5, height 2,
    ''' because height is checked before column. IdUbicacion takes no part in the ordering.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo

        ' The argument is converted implicitly, so an object that is not a UbicacionBE raises
        ' InvalidCastException. Nothing leaves aux as Nothing, which makes the next line throw
        ' NullReferenceException.
        Dim aux As UbicacionBE = obj

        ' A location without a Pasillo has CodigoPasillo "", which String.Compare places before
        ' any non-empty code, so unlinked locations sort first. This comparison is
        ' culture-sensitive and case-sensitive.
        If Me.CodigoPasillo <> aux.CodigoPasillo Then Return String.Compare(Me.CodigoPasillo, aux.CodigoPasillo)

        If Me._Altura <> aux._Altura Then Return Me._Altura.CompareTo(aux._Altura)
        If Me._Columna <> aux._Columna Then Return Me._Columna.CompareTo(aux._Columna)
        ' Profundidad is the last key, so locations sharing corridor code, height and column are
        ' ordered by depth, with depth 1 before depth 2.
        Return Me._Profundidad.CompareTo(aux._Profundidad)

    End Function

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Integer fields default to 0 and string fields to Nothing. ToString and Descriptor treat an
    ''' IdUbicacion of 0 as an unset location.
    ''' </summary>
    Dim _IdUbicacion As Integer
    Dim _Tipo As String
    Dim _IdPasillo As Integer
    Dim _Columna As Integer
    Dim _Altura As Integer
    Dim _Profundidad As Integer
    Dim _IdPropietario As Integer
    Dim _IdProducto As Integer
    Dim _AlturaPaleta As Integer
    Dim _AnchuraPaleta As Integer
    Dim _Multireferencia As String
    ''' <summary>
    ''' This field is a String while the TipoEstanteria property is Integer, so every read and write
    ''' through the property converts between text and number.
    ''' </summary>
    Dim _TipoEstanteria As String
    Dim _Estado As String
    Dim _IdAreaEntrada As Integer
    Dim _IdAreaPicking As Integer
    Dim _IdAreaReposicion As Integer

    ''' <summary>
    ''' Identificador unico de la Ubicación
    ''' </summary>
    Public Property IdUbicacion() As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(ByVal value As Integer)
            _IdUbicacion = value
        End Set
    End Property

    ''' <summary>
    ''' En caso de tener zona de entrada, puede venir en cualquier columna posible
    ''' </summary>
    Public Property IdAreaEntrada() As Integer
        Get
            Return _IdAreaEntrada
        End Get
        Set(ByVal value As Integer)
            _IdAreaEntrada = value
        End Set
    End Property

    ''' <summary>
    ''' Siempre la primera columa excepto en multiProfundidad, ya que serán todas las columnas mayores a 1 del nivel cero
    ''' </summary>
    Public Property IdAreaPicking() As Integer
        Get
            Return _IdAreaPicking
        End Get
        Set(ByVal value As Integer)
            _IdAreaPicking = value
        End Set
    End Property

    ''' <summary>
    ''' Equivalen a las reservas
    ''' </summary>
    Public Property IdAreaReposicion() As Integer
        Get
            Return _IdAreaReposicion
        End Get
        Set(ByVal value As Integer)
            _IdAreaReposicion = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo de Ubicacion. Podemos tener ubicaciones de Picking, muelles, taller, etc... y en el caso de tener sección reserva en altura, 
    ''' podremos clasificar las reservas por subtipos
    ''' </summary>
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            _Tipo = value
        End Set
    End Property

    ''' <summary>
    ''' Identificador del pasillo al cual pertenece la ubicación
    ''' </summary>
    Public Property IdPasillo() As Integer
        Get
            Return _IdPasillo
        End Get
        Set(ByVal value As Integer)
            _IdPasillo = value
        End Set
    End Property

    ''' <summary>
    ''' Columna 
    ''' </summary>
    Public Property Columna() As Integer
        Get
            Return _Columna
        End Get
        Set(ByVal value As Integer)
            _Columna = value
        End Set
    End Property

    ''' <summary>
    ''' Altura de la Ubicacion
    ''' </summary>
    Public Property Altura() As Integer
        Get
            Return _Altura
        End Get
        Set(ByVal value As Integer)
            _Altura = value
        End Set
    End Property

    ''' <summary>
    ''' Numero de niveles de profundidad. Nos sirve para multiprofundidad
    ''' </summary>
    Public Property Profundidad() As Integer
        Get
            Return _Profundidad
        End Get
        Set(ByVal value As Integer)
            _Profundidad = value
        End Set
    End Property

    ''' <summary>
    ''' Identificador del propietario 
    ''' </summary>
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo de Producto que echa la ubicación 
    ''' </summary>
    Public Property IdProducto() As Integer
        Get

            Return _IdProducto

        End Get
        Set(ByVal value As Integer)
            _IdProducto = value
        End Set
    End Property

    ''' <summary>
    ''' Altura máxima de paleta que admite la ubicación 
    ''' </summary>
    Public Property AlturaPaleta() As Integer
        Get
            Return _AlturaPaleta
        End Get
        Set(ByVal value As Integer)
            _AlturaPaleta = value
        End Set
    End Property

    ''' <summary>
    ''' Anchura máxima de paleta que admite la ubicación 
    ''' </summary>
    Public Property AnchuraPaleta() As Integer
        Get
            Return _AnchuraPaleta
        End Get
        Set(ByVal value As Integer)
            _AnchuraPaleta = value
        End Set
    End Property

    ''' <summary>
    ''' SI=1. NO=0
    ''' </summary>
    Public Property Multireferencia() As String
        Get
            Return _Multireferencia
        End Get
        Set(ByVal value As String)
            _Multireferencia = value
        End Set
    End Property

    ''' <summary>
    ''' SIMPLE = 1, DOBLE = 2
    ''' </summary>
    Public Property TipoEstanteria() As Integer
        Get
            ' Converts the stored text on each read: "2" gives 2, a field never set (Nothing)
            ' gives 0, and non-numeric text raises InvalidCastException.
            Return _TipoEstanteria
        End Get
        Set(ByVal value As Integer)
            ' Stores the number's text form, so setting 1 leaves the field as "1".
            _TipoEstanteria = value
        End Set
    End Property

    ''' <summary>
    '''A= Activa. P = Relleno parcialmente bloqueada , T = Totalmente bloqueada, N = Baja,  L= Baja Lógica
    ''' </summary>
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

#End Region

#Region "Relaciones"

    ''' <summary>
    ''' The constructor does not set these links; they stay Nothing until assigned. The read-only
    ''' properties below reach them only after a Nothing check.
    ''' </summary>
    Private _Pasillo As PasilloBE
    Private _Producto As ProductoBE

    Public Property Pasillo() As PasilloBE
        Get
            Return _Pasillo
        End Get
        Set(ByVal value As PasilloBE)
            _Pasillo = value
        End Set
    End Property

    Public Property Producto As ProductoBE
        Get
            Return _Producto
        End Get
        Set(value As ProductoBE)
            _Producto = value
        End Set
    End Property

    Public ReadOnly Property ProductoDescriptor() As String
        Get
            Return If(_Producto IsNot Nothing, _Producto.Descriptor, "")
        End Get
    End Property

    Public ReadOnly Property CodigoPasillo() As String
        Get
            ' CompareTo, ToString and Descriptor all use this value. When Pasillo is Nothing it
            ' yields "", so those members still run, and a location at column 4, height 2 prints
            ' as "-4-2".
            Return If(_Pasillo IsNot Nothing, _Pasillo.Codigo, "")
        End Get
    End Property

    Public ReadOnly Property DenominacionSeccion() As String
        Get
            ' Both the Pasillo and its Seccion are checked because either link may be absent; in
            ' both cases the result is "".
            If _Pasillo IsNot Nothing AndAlso _Pasillo.Seccion IsNot Nothing Then
                Return _Pasillo.Seccion.Denominacion
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Builds CodigoPasillo-Columna-Altura and appends "-&gt;Profundidad" only when the depth
    ''' exceeds 1. Code "P1", column 4, height 2, depth 3 gives "P1-4-2-&gt;3", while depth 1 or 0
    ''' gives "P1-4-2". An IdUbicacion of 0 yields "" whatever the other fields hold.
    ''' </summary>
    Public Overrides Function ToString() As String
        If _IdUbicacion = 0 Then Return ""
        If Profundidad > 1 Then
            Return CodigoPasillo & "-" & Columna & "-" & Altura & "->" & Profundidad
        Else
            Return CodigoPasillo & "-" & Columna & "-" & Altura
        End If
    End Function
    ''' <summary>
    ''' Returns the same text as ToString for every state of the object, so a change to the format
    ''' has to be made in both members.
    ''' </summary>
    Public ReadOnly Property Descriptor() As String
        Get
            If _IdUbicacion = 0 Then Return ""
            If Profundidad > 1 Then
                Return CodigoPasillo & "-" & Columna & "-" & Altura & "->" & Profundidad
            Else
                Return CodigoPasillo & "-" & Columna & "-" & Altura
            End If
        End Get
    End Property

#End Region


End Class
