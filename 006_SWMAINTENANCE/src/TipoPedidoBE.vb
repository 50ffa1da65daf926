''' <summary>
''' Represents an order type with id, code, name and the ids of its origin type and owner, plus
''' optional linked TipoOrigenBE and PropietarioBE objects. The constructor fills only the scalar
''' fields and skips Nothing and DBNull.Value arguments; the linked objects must be assigned
''' afterwards through their properties. ToString and Descriptor build display text from the order
''' type's own fields. PropietarioDescriptor and TipoOrigenDescriptor read through the linked
''' objects and fall back to an empty string when these are absent. Ids and linked objects are
''' stored separately, and nothing keeps them in step.
''' </summary>
Public Class TipoPedidoBE
#Region "Campos"

    Private _IdTipoPedido As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _IdTipoOrigen As Integer
    Private _IdPropietario As Integer
    Private _Propietario As PropietarioBE
    Private _TipoOrigen As TipoOrigenBE

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Positional order is IdTipoPedido, Codigo, Denominacion, IdTipoOrigen, IdPropietario. Passing
    ''' an owner id alone needs a named argument or empty slots.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoPedido = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing, Optional ByRef IdTipoOrigen = Nothing, _
                   Optional ByRef IdPropietario = Nothing)
        If IdTipoPedido IsNot Nothing AndAlso IdTipoPedido IsNot DBNull.Value Then
            _IdTipoPedido = IdTipoPedido
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        If IdTipoOrigen IsNot Nothing AndAlso IdTipoOrigen IsNot DBNull.Value Then
            _IdTipoOrigen = IdTipoOrigen
        End If
        If IdPropietario IsNot Nothing AndAlso IdPropietario IsNot DBNull.Value Then
            _IdPropietario = IdPropietario
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id </summary>
    Public Property IdTipoPedido() As Integer
        Get
            Return _IdTipoPedido
        End Get
        Set(ByVal value As Integer)
            _IdTipoPedido = value
        End Set
    End Property
    ''' <summary> Get / Set de Codigo </summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Denominacion </summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

    ''' <summary> Get / Set de Id </summary>
    Public Property IdTipoOrigen() As Integer
        Get
            Return _IdTipoOrigen
        End Get
        Set(ByVal value As Integer)
            _IdTipoOrigen = value
        End Set
    End Property
    ''' <summary> Get / Set de Cliente </summary>
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns Nothing when no Denominacion was supplied.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function
    ''' <summary> Cadena Codigo Denominacion </summary>
    Public ReadOnly Property Descriptor() As String
        Get
            Dim Cadena As String = ""
            ' A Nothing code compares equal to "" here. Codigo "PV" with Denominacion "Venta"
            ' gives "PV Venta", and a missing code gives just "Venta".
            If _Codigo <> "" Then
                Cadena = _Codigo & " "
            End If
            Cadena = Cadena & _Denominacion
            Return Cadena
        End Get
    End Property

#Region "Propiedades"

    ''' <summary> Get / Set de Propietario </summary>
    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            _Propietario = value
        End Set
    End Property
    ''' <summary> Get / Set de Origen </summary>
    Public Property TipoOrigen() As TipoOrigenBE
        Get
            Return _TipoOrigen
        End Get
        Set(ByVal value As TipoOrigenBE)
            ' Assigning TipoOrigen leaves IdTipoOrigen untouched. Code that saves by id must set
            ' both, or the two may disagree; the same applies to Propietario and IdPropietario.
            _TipoOrigen = value
        End Set
    End Property

    ''' <summary> Descripcion con Nombre del Propietario</summary>
    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If

        End Get
    End Property
    ''' <summary> Descripcion con Codigo y Denominacion de Origen</summary>
    Public ReadOnly Property TipoOrigenDescriptor() As String
        Get
            ' Delegates to TipoOrigenBE.Descriptor, so the text is the origin's code and name
            ' joined by a space. With no origin object, the result is an empty string rather than
            ' an exception.
            If _TipoOrigen IsNot Nothing Then
                Return _TipoOrigen.Descriptor
            Else
                Return ""
            End If

        End Get
    End Property
#End Region
End Class
