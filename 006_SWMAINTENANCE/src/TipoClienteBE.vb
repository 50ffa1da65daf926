''' <summary>
''' Represents a client type with id, code, name and owner id, plus an optional PropietarioBE whose
''' name can be shown alongside. The constructor fills only the scalar fields and skips Nothing and
''' DBNull.Value arguments. The Propietario object is never set there, so it must be assigned
''' through its property before PropietarioDescriptor returns anything but an empty string. ToString
''' returns the name, so anything that formats the object as text shows Denominacion.
''' </summary>
Public Class TipoClienteBE
#Region "Campos"

    Private _IdTipoCliente As Integer
    Private _Denominacion As String
    Private _Codigo As String
    Private _IdPropietario As Integer
    Private _Propietario As PropietarioBE

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Arguments are matched by position in the order IdTipoCliente, Codigo, Denominacion,
    ''' IdPropietario, while the body tests them in a different order. The order of the checks has
    ''' no effect, because each check touches only its own field.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoCliente = Nothing, _
        Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef IdPropietario = Nothing)
        If IdTipoCliente IsNot Nothing AndAlso IdTipoCliente IsNot DBNull.Value Then
            _IdTipoCliente = IdTipoCliente
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If IdPropietario IsNot Nothing AndAlso IdPropietario IsNot DBNull.Value Then
            _IdPropietario = IdPropietario
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id </summary>
    Public Property IdTipoCliente() As Integer
        Get
            Return _IdTipoCliente
        End Get
        Set(ByVal value As Integer)
            _IdTipoCliente = value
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

    ''' <summary> Get / Set de Codigo </summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Returns Nothing when the object was built without a Denominacion.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function

#Region "Propiedades"

    ''' <summary> Get / Set de IdPropietario </summary>
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property
    ''' <summary> Get / Set de Propietario </summary>
    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            ' Setting Propietario does not change IdPropietario, and setting IdPropietario does
            ' not change Propietario. The two stay in step only if whoever assigns them sets both.
            _Propietario = value
        End Set
    End Property

    ''' <summary> Descripcion con Nombre del Propietario</summary>
    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            ' The null guard gives an empty string instead of a NullReferenceException when no
            ' owner object is attached.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If

        End Get
    End Property
#End Region
End Class
