''' <summary>
''' Links an IdPropietario to an IdProveedor under its own IdPropietarioProveedor, with optional
''' PropietarioBE and ProveedorBE objects for the related records. The constructor copies only the
''' ids that are neither Nothing nor DBNull.Value, leaving the rest at 0. It never fills the two
''' object references, which callers set afterwards. Unlike PropietarioAlmacenBE, it exposes no
''' derived name properties, so display code must go through Propietario and Proveedor and check
''' them for Nothing first.
''' </summary>
Public Class PropietarioProveedorBE

    Private _IdPropietarioProveedor As Integer
    Private _IdPropietario As Integer
    Private _IdProveedor As Integer
    Private _Propietario As PropietarioBE
    Private _Proveedor As ProveedorBE

    ''' <summary>
    ''' An id passed as a value that cannot convert to Integer throws InvalidCastException at its
    ''' assignment.
    ''' </summary>
    Sub New(Optional IdPropietarioProveedor As Object = Nothing, Optional IdPropietario As Object = Nothing, Optional IdProveedor As Object = Nothing)

        If Not IsNothing(IdPropietarioProveedor) Then
            If IdPropietarioProveedor IsNot DBNull.Value Then _IdPropietarioProveedor = IdPropietarioProveedor
        End If

        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        End If

        If Not IsNothing(IdProveedor) Then
            If IdProveedor IsNot DBNull.Value Then _IdProveedor = IdProveedor
        End If

    End Sub

    Public Property IdPropietarioProveedor As Integer
        Get
            Return _IdPropietarioProveedor
        End Get
        Set(value As Integer)
            _IdPropietarioProveedor = value
        End Set
    End Property

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property IdProveedor As Integer
        Get
            Return _IdProveedor
        End Get
        Set(value As Integer)
            _IdProveedor = value
        End Set
    End Property

    Public Property Propietario As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

    Public Property Proveedor As ProveedorBE
        Get
            Return _Proveedor
        End Get
        Set(value As ProveedorBE)
            _Proveedor = value
        End Set
    End Property


End Class
