''' <summary>
''' Represents a customer-return type with id, code, name and owner id, plus an optional
''' PropietarioBE. The constructor copies the scalar arguments that are neither Nothing nor
''' DBNull.Value and leaves Propietario unset until it is assigned through its property. ToString
''' returns the name, and Descriptor joins code and name. PropietarioDescriptor reads the owner's
''' Nombre or falls back to an empty string.
''' </summary>
Public Class TiposDevClienteBE
#Region "Campos"

    Private _IdTipoDevCliente As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _IdPropietario As Integer
    Private _Propietario As PropietarioBE

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Arguments are read in the positional order IdTipoDevCliente, Codigo, Denominacion,
    ''' IdPropietario. Skipped values leave the ids at 0 and the strings at Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoDevCliente = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing, Optional ByRef IdPropietario = Nothing)
        If IdTipoDevCliente IsNot Nothing AndAlso IdTipoDevCliente IsNot DBNull.Value Then
            _IdTipoDevCliente = IdTipoDevCliente
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        If IdPropietario IsNot Nothing AndAlso IdPropietario IsNot DBNull.Value Then
            _IdPropietario = IdPropietario
        End If

    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo Devoluvion Cliente</summary>
    Public Property IdTipoDevCliente() As Integer
        Get
            Return _IdTipoDevCliente
        End Get
        Set(ByVal value As Integer)
            _IdTipoDevCliente = value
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
    ''' <summary> Get / Set de Denominacion </summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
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

#End Region
    ''' <summary>
    ''' Returns Nothing when the object was created without a Denominacion.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function
    ''' <summary> Cadena Codigo Denominacion </summary>
    Public ReadOnly Property Descriptor() As String
        Get
            Dim Cadena As String = ""
            ' The code is added as a prefix only when it is not empty, and a Nothing code counts
            ' as empty. Codigo "D1" with Denominacion "Rotura" gives "D1 Rotura", and no code
            ' gives "Rotura".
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
            ' Setting Propietario does not update IdPropietario, so both must be assigned for them
            ' to match.
            _Propietario = value
        End Set
    End Property

    ''' <summary> Descripcion con Nombre del Propietario</summary>
    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            ' Returns an empty string when no owner object is attached, avoiding a
            ' NullReferenceException.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If

        End Get
    End Property
#End Region
End Class
