''' <summary>
''' Links an IdPropietario to an IdAlmacen under its own IdPropietarioAlmacen. It can also hold
''' loaded PropietarioBE and AlmacenBE objects and exposes their names as text. The constructor
''' takes untyped values and copies only those that are neither Nothing nor DBNull.Value, so an
''' omitted id stays at the Integer default 0. The constructor never fills the two object
''' references. Callers must assign Propietario and Almacen afterwards, or NombreAlmacen and
''' NombrePropietario return empty strings.
''' </summary>
Public Class PropietarioAlmacenBE

    Private _IdPropietarioAlmacen As Integer
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _Propietario As PropietarioBE
    Private _Almacen As AlmacenBE

    ''' <summary>
    ''' Assigning an Object argument to an Integer field converts it at run time, so a value that
    ''' cannot be converted throws InvalidCastException at that assignment.
    ''' </summary>
    Sub New(Optional IdPropietarioAlmacen As Object = Nothing, Optional IdPropietario As Object = Nothing, Optional IdAlmacen As Object = Nothing)

        If Not IsNothing(IdPropietarioAlmacen) Then
            If IdPropietarioAlmacen IsNot DBNull.Value Then _IdPropietarioAlmacen = IdPropietarioAlmacen
        End If

        If Not IsNothing(IdPropietario) Then
            If IdPropietario IsNot DBNull.Value Then _IdPropietario = IdPropietario
        End If

        If Not IsNothing(IdAlmacen) Then
            If IdAlmacen IsNot DBNull.Value Then _IdAlmacen = IdAlmacen
        End If

    End Sub

    Public Property IdPropietarioAlmacen As Integer
        Get
            Return _IdPropietarioAlmacen
        End Get
        Set(value As Integer)
            _IdPropietarioAlmacen = value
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

    Public Property IdAlmacen As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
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

    Public Property Almacen As AlmacenBE
        Get
            Return _Almacen
        End Get
        Set(value As AlmacenBE)
            _Almacen = value
        End Set
    End Property

    Public ReadOnly Property NombreAlmacen As String
        Get
            If _Almacen IsNot Nothing Then
                Return _Almacen.Denominacion
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property NombrePropietario As String
        Get
            ' The name comes from two levels down: PropietarioBE.Nombre itself returns "" unless
            ' that PropietarioBE has its Tercero assigned.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If
        End Get
    End Property

End Class
