''' <summary>
''' Carries an area record linked to an AlmacenBE, with a constructor that copies only non-null
''' arguments. IdAlmacen is kept internally as text and converted on each read and write.
''' AlmacenDescriptor shows the attached AlmacenBE's Descriptor once a caller sets Almacen.
''' </summary>
Public Class AreaMuelleBE

    ''' <summary>
    ''' Backing text for IdAlmacen; the constructor writes the raw argument here, so an Integer 7 is
    ''' stored as "7".
    ''' </summary>
    Private _IdAlmacen As String

    Public Sub New(Optional ByRef IdAreaMuelle As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef DisE As Object = Nothing, Optional ByRef DisS As Object = Nothing)

        If Not IdAreaMuelle Is Nothing Then
            If Not IdAreaMuelle Is DBNull.Value Then
                _IdAreaMuelle = IdAreaMuelle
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
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then
                _IdAlmacen = IdAlmacen
            End If
        End If
        If Not DisE Is Nothing Then
            If Not DisE Is DBNull.Value Then
                _DisE = DisE
            End If
        End If
        If Not DisS Is Nothing Then
            If Not DisS Is DBNull.Value Then
                _DisS = DisS
            End If
        End If

    End Sub

    Public Property IdAreaMuelle As Integer

    Public Property Codigo As String

    Public Property Denominacion As String

    Public Property IdAlmacen As Integer
        Get
            ' Converts the stored text on every read, so "7" returns 7, and text that is not a
            ' whole number throws InvalidCastException.
            Return CInt(_IdAlmacen)
        End Get
        Set(value As Integer)
            ' Writing through the property stores the number's text, so a later read converts it
            ' back to the same value.
            _IdAlmacen = CStr(value)
        End Set
    End Property

    Public Property DisE As Integer

    Public Property DisS As Integer

    Public Property Almacen As AlmacenBE
    Public ReadOnly Property AlmacenDescriptor As String
        Get
            ' The constructor never sets Almacen, so this returns "No disponible" until a caller
            ' assigns it.
            If _Almacen Is Nothing Then
                Return "No disponible"
            Else
                Return _Almacen.Descriptor
            End If
        End Get
    End Property

End Class
