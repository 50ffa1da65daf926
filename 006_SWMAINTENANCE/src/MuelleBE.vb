''' <summary>
''' Holds a record whose shared TABLE_NAME is "MUELLES": integer ids, the Codigo, Denominacion, Tipo
''' and Estado texts, and an optional linked AreaMuelleBE object. The constructor fills only the
''' scalar fields, skipping Nothing and DBNull.Value, so AreaMuelle stays Nothing until a caller
''' sets it. AreaMuelleDescriptor then builds display text from that object, or returns an empty
''' string when none is attached.
''' </summary>
Public Class MuelleBE

    'PROPIEDADES

    Public Shared TABLE_NAME As String = "MUELLES"

    Private _IdMuelle As Integer
    Private _IdAlmacen As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Tipo As String
    Private _Estado As String
    Private _IdAreaMuelle As Integer

    Private _AreaMuelle As AreaMuelleBE

    ''' <summary>
    ''' Skipped Integer fields stay 0 and skipped strings stay Nothing. Values are converted
    ''' implicitly, so a non-numeric IdAlmacen throws InvalidCastException.
    ''' </summary>
    Sub New(Optional ByRef IdMuelle As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef Tipo As Object = Nothing, Optional ByRef Estado As Object = Nothing, Optional ByRef IdAreaMuelle As Object = Nothing)
        If Not IdMuelle Is Nothing Then
            If Not IdMuelle Is DBNull.Value Then Me._IdMuelle = IdMuelle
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
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then Me._Estado = Estado
        End If
        If Not IdAreaMuelle Is Nothing Then
            If Not IdAreaMuelle Is DBNull.Value Then Me._IdAreaMuelle = IdAreaMuelle
        End If
    End Sub

    Public Property IdMuelle() As Integer
        Get
            Return _IdMuelle
        End Get
        Set(value As Integer)
            _IdMuelle = value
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

    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            _Tipo = value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    ''' <summary>
    ''' IdAreaMuelle and AreaMuelle are stored separately, and setting either leaves the other as it
    ''' was. They can disagree unless the caller keeps them in step.
    ''' </summary>
    Public Property IdAreaMuelle() As Integer
        Get
            Return _IdAreaMuelle
        End Get
        Set(value As Integer)
            _IdAreaMuelle = value
        End Set
    End Property

    Public Property AreaMuelle() As AreaMuelleBE
        Get
            Return _AreaMuelle
        End Get
        Set(value As AreaMuelleBE)
            _AreaMuelle = value
        End Set
    End Property

    ''' <summary>
    ''' Joins the attached object's Codigo and Denominacion with one space, so "A1" and "Norte" give
    ''' "A1 Norte". The &amp; operator turns Nothing into an empty string, so a missing Denominacion
    ''' gives "A1 " with a trailing space.
    ''' </summary>
    Public ReadOnly Property AreaMuelleDescriptor As String
        Get
            If Not _AreaMuelle Is Nothing Then
                Return _AreaMuelle.Codigo & " " & _AreaMuelle.Denominacion
            End If
            ' This line is reached only when no AreaMuelleBE is attached, so callers get "" rather
            ' than Nothing.
            Return ""
        End Get
    End Property
End Class
