''' <summary>
''' Holds a record of four integers and a Contenedor text. An optional-Object constructor fills it,
''' skipping Nothing and DBNull.Value, and unchecked properties read or change it afterwards.
''' Skipped integers stay 0 and a skipped Contenedor stays Nothing.
''' </summary>
Public Class CapacidadCarretillaBE
    Private _IdCapacidad As Integer
    Private _IdContenedor As Integer
    Private _IdCarretilla As Integer
    Private _Capacidad As Integer
    Private _Contenedor As String

    ''' <summary>
    ''' Positional callers must follow this parameter order, where IdCarretilla comes third, not the
    ''' order of the properties below, which put Capacidad before IdCarretilla. Swapping them would
    ''' silently put one value into the other field. Values are converted implicitly, so a
    ''' non-numeric argument for an Integer field throws InvalidCastException.
    ''' </summary>
    Sub New(Optional ByRef IdCapacidad As Object = Nothing, Optional ByRef IdContenedor As Object = Nothing, Optional ByRef IdCarretilla As Object = Nothing, Optional ByRef Capacidad As Object = Nothing, Optional ByRef Contenedor As Object = Nothing)

        If Not IdCapacidad Is Nothing Then
            If Not IdCapacidad Is DBNull.Value Then Me._IdCapacidad = IdCapacidad
        End If
        If Not IdContenedor Is Nothing Then
            If Not IdContenedor Is DBNull.Value Then Me._IdContenedor = IdContenedor
        End If
        If Not IdCarretilla Is Nothing Then
            If Not IdCarretilla Is DBNull.Value Then Me._IdCarretilla = IdCarretilla
        End If

        If Not Capacidad Is Nothing Then
            If Not Capacidad Is DBNull.Value Then Me._Capacidad = Capacidad
        End If

        If Not Contenedor Is Nothing Then
            If Not Contenedor Is DBNull.Value Then Me._Contenedor = Contenedor
        End If
    End Sub

    Public Property IdCapacidad() As Integer
        Get
            Return _IdCapacidad
        End Get
        Set(value As Integer)
            _IdCapacidad = value
        End Set
    End Property

    Public Property IdContenedor() As Integer
        Get
            Return _IdContenedor
        End Get
        Set(value As Integer)
            _IdContenedor = value
        End Set
    End Property
    Public Property Capacidad() As Integer
        Get
            Return _Capacidad
        End Get
        Set(value As Integer)
            _Capacidad = value
        End Set
    End Property
    Public Property IdCarretilla() As Integer
        Get
            Return _IdCarretilla
        End Get
        Set(value As Integer)
            _IdCarretilla = value
        End Set
    End Property
    ''' <summary>
    ''' Contenedor is stored apart from IdContenedor, and setting one never updates the other.
    ''' </summary>
    Public Property Contenedor() As String
        Get
            Return _Contenedor
        End Get
        Set(value As String)
            _Contenedor = value
        End Set
    End Property

End Class
