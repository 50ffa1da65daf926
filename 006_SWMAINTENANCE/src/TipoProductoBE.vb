''' <summary>
''' Holds a product type with id, code, description and owner id, and can carry a TerceroBE object
''' for showing the owner's full name. The constructor copies only arguments that are neither
''' Nothing nor DBNull.Value and never sets Tercero, which has to be assigned separately.
''' BEDescriptor builds a display string from the type's own fields, and PropietarioDescriptor
''' builds one from the attached Tercero.
''' </summary>
Public Class TipoProductoBE
#Region "Campos"

    Private _IdTipoProducto As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _IdPropietario As Integer
    ''' <summary>
    ''' IdPropietario and this Tercero object are independent fields. Setting one does not change
    ''' the other.
    ''' </summary>
    Private _Tercero As TerceroBE


#End Region

#Region "Constructor"
    Public Sub New(Optional ByRef IdTipoProducto = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Descripcion = Nothing, Optional ByRef IdPropietario = Nothing)
        If IdTipoProducto IsNot Nothing AndAlso IdTipoProducto IsNot DBNull.Value Then
            _IdTipoProducto = IdTipoProducto
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Descripcion IsNot Nothing AndAlso Descripcion IsNot DBNull.Value Then
            _Descripcion = Descripcion
        End If
        If IdPropietario IsNot Nothing AndAlso IdPropietario IsNot DBNull.Value Then
            _IdPropietario = IdPropietario
        End If

    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo Producto</summary>
    Public Property IdTipoProducto() As Integer
        Get
            Return _IdTipoProducto
        End Get
        Set(ByVal value As Integer)
            _IdTipoProducto = value
        End Set
    End Property
    ''' <summary> Get / Set de Codigo</summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Descripcion </summary>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    ''' <summary> Get / Set de Id Propietario</summary>
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property


    ''' <summary> Descripcion del tipo para listar con Codigo y Descripcion</summary>
    Public ReadOnly Property BEDescriptor() As String
        Get
            ' The space is always inserted. Codigo "PT" with Descripcion "Perecedero" gives "PT
            ' Perecedero", while a missing code gives " Perecedero" with a leading space. The &
            ' operator treats Nothing on either side as an empty string.
            Return _Codigo & " " & _Descripcion
        End Get
    End Property

#End Region
#Region "Propiedades"

    ''' <summary> Get / Set de Tercero </summary>
    Public Property Tercero() As TerceroBE
        Get
            Return _Tercero
        End Get
        Set(ByVal value As TerceroBE)
            _Tercero = value
        End Set
    End Property
    ''' <summary> Descripcion con Nombre Completo del Propietario </summary>
    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            ' Returns an empty string instead of failing when no Tercero has been attached.
            If _Tercero IsNot Nothing Then
                Return _Tercero.NombreCompleto
            Else
                Return ""
            End If

        End Get
    End Property
#End Region
End Class
