''' <summary>
''' Describes a supplier-return type with an id, code, name and owner id, following the same pattern
''' as TipoTemperaturaBE. The constructor fills the four scalar fields from arguments that are
''' neither Nothing nor DBNull.Value. ToString, Descriptor and PropietarioDescriptor build display
''' text from the name, the code and name, and an owner object attached separately.
''' </summary>
Public Class TiposDevProveedorBE

    Private _IdTipoDevProveedor As Integer

    Private _Codigo As String

    Private _Denominacion As String

    Private _IdPropietario As Integer

    Public Sub New(Optional ByRef IdTipoDevProveedor = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef IdPropietario = Nothing)

        If IdTipoDevProveedor IsNot Nothing Then
            If IdTipoDevProveedor IsNot DBNull.Value Then
                _IdTipoDevProveedor = IdTipoDevProveedor
            End If
        End If

        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Denominacion IsNot Nothing Then
            If Denominacion IsNot DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If

        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If

    End Sub

    Public Property IdTipoDevProveedor() As Integer
        Get
            Return _IdTipoDevProveedor
        End Get
        Set(ByVal value As Integer)
            _IdTipoDevProveedor = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Returns only the name, or Nothing when the name was never set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function

    Public ReadOnly Property Descriptor() As String
        Get
            Dim val As String = ""
            ' A Nothing or empty code adds no prefix. For example, code "R2" with name "Damaged"
            ' gives "R2 Damaged", and an empty code gives "Damaged".
            If _Codigo <> "" Then val = _Codigo + " "
            val = val + _Denominacion
            Return val
        End Get
    End Property

    ''' <summary>
    ''' The constructor never fills this field, and it is independent of _IdPropietario; changing
    ''' one does not update the other.
    ''' </summary>
    Private _Propietario As PropietarioBE

    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            Dim val As String = ""
            ' Gives "" when no owner object is attached; otherwise it returns that owner's Nombre.
            If _Propietario IsNot Nothing Then
                val = _Propietario.Nombre
            End If
            Return val
        End Get
    End Property
End Class
