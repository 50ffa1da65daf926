''' <summary>
''' Holds one record whose constructor copies each argument into its property unless the argument is
''' Nothing or DBNull.Value, so raw data-row columns can be passed directly and null columns keep 0
''' or Nothing. Descriptor and InstalacionDescriptor build display text from these values and from
''' an InstalacionBE that callers attach later.
''' </summary>
Public Class AlmacenBE

    ''' <summary>
    ''' Arguments are Object so DBNull can be passed; each assignment converts late-bound to the
    ''' property type, so an unconvertible value throws here.
    ''' </summary>
    Public Sub New(Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef IdInstalacion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef CodigoCo As Object = Nothing)

        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then
                _Codigo = Codigo
            End If
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If
        If Not IdInstalacion Is Nothing Then
            If Not IdInstalacion Is DBNull.Value Then
                _IdInstalacion = IdInstalacion
            End If
        End If
        If Not CodigoCo Is Nothing Then
            If Not CodigoCo Is DBNull.Value Then
                _CodigoCo = CodigoCo
            End If
        End If

    End Sub

    Public Property IdAlmacen As Integer

    Public Property Codigo As String

    Public Property Denominacion As String

    Public Property IdInstalacion As Integer

    Public Property CodigoCo As String

    Public Property Instalacion As InstalacionBE

    Public ReadOnly Property Descriptor As String
        Get
            ' Unset strings concatenate as empty, so Codigo "A1" with Denominacion "Norte" gives
            ' "A1-Norte" and an empty record gives "-".
            Return _Codigo & "-" & _Denominacion
        End Get
    End Property

    Public ReadOnly Property InstalacionDescriptor As String
        Get
            ' The constructor never sets Instalacion, so this gives the placeholder until a caller
            ' assigns it.
            If _Instalacion Is Nothing Then
                Return "No disponible"
            Else
                Return _Instalacion.Descriptor
            End If
        End Get
    End Property

End Class
