''' <summary>
''' Holds a record of integer ids, Tipo and Orden, plus Codigo, Denominacion and PE texts. An
''' optional-Object constructor builds it, and plain read-write properties expose it. Nothing and
''' DBNull.Value arguments are skipped, so their fields keep 0 or Nothing. TipoToString turns the
''' integer Tipo into one of two display labels.
''' </summary>
Public Class SeccionBE

    'PROPIEDADES
    Private _IdSeccion As Integer
    Private _IdAlmacen As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Tipo As Integer
    Private _PE As String
    Private _Orden As Integer

    ''' <summary>
    ''' Tipo is converted implicitly from Object. A missing Tipo stays 0, which TipoToString reports
    ''' the same way as an explicit 0.
    ''' </summary>
    Sub New(Optional ByRef IdSeccion As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef Tipo As Object = Nothing, Optional ByRef PE As Object = Nothing, Optional ByRef Orden As Object = Nothing)
        If Not IdSeccion Is Nothing Then
            If Not IdSeccion Is DBNull.Value Then Me._IdSeccion = IdSeccion
        End If
        If Not IdAlmacen Is Nothing Then
            If Not IdAlmacen Is DBNull.Value Then Me._IdAlmacen = IdAlmacen
        End If
        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then Me._Denominacion = Denominacion
        End If
        If Not Tipo Is Nothing Then
            If Not Tipo Is DBNull.Value Then Me._Tipo = Tipo
        End If
        If Not PE Is Nothing Then
            If Not PE Is DBNull.Value Then Me._PE = PE
        End If
        If Not Orden Is Nothing Then
            If Not Orden Is DBNull.Value Then Me._Orden = Orden
        End If
    End Sub

    Public Property IdSeccion() As Integer
        Get
            Return _IdSeccion
        End Get
        Set(value As Integer)
            _IdSeccion = value
        End Set
    End Property

    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            _Tipo = value
        End Set
    End Property

    ''' <summary>
    ''' Only 0 maps to "Stock 0,", with the comma returned as written; every other value, negatives
    ''' and 2 alike, returns "Normal". Because a skipped Tipo defaults to 0, a record built from a
    ''' row with a null Tipo shows "Stock 0,".
    ''' </summary>
    Public ReadOnly Property TipoToString As String
        Get
            If _Tipo = 0 Then
                Return "Stock 0,"
            End If
            Return "Normal"
        End Get
    End Property

    ''' <summary>
    ''' PE stays Nothing when skipped and is returned unchanged, with no trimming or check.
    ''' </summary>
    Public Property PE() As String
        Get
            Return _PE
        End Get
        Set(value As String)
            _PE = value
        End Set
    End Property

    ''' <summary>
    ''' Orden takes any Integer, and no code here keeps it unique or ordered across records.
    ''' </summary>
    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(value As Integer)
            _Orden = value
        End Set
    End Property

End Class
