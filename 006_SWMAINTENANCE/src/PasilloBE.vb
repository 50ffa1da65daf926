''' <summary>
''' Holds a record of integer ids, Orden and Saturacion, the Codigo, Denominacion, Tipo and Estado
''' texts, and an optional SeccionBE object. The constructor fills the scalar fields from Object
''' arguments, skipping Nothing and DBNull.Value, and never sets Seccion. DenominacionSeccion
''' therefore returns an empty string until a caller attaches a SeccionBE. IdSeccion and Seccion are
''' independent fields, and nothing keeps the id equal to the attached object's IdSeccion.
''' </summary>
Public Class PasilloBE

    'PROPIEDADES

    Private _IdPasillo As Integer
    Private _IdSeccion As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Orden As Integer
    Private _Tipo As String
    Private _Saturacion As Integer
    Private _Estado As String

    Private _Seccion As SeccionBE

    ''' <summary>
    ''' Arguments go by position in this order, with Orden fifth and Saturacion seventh. Conversion
    ''' is implicit, so a Decimal 3.5 for Orden is stored as 4 because halves round to even, and a
    ''' non-numeric value throws InvalidCastException.
    ''' </summary>
    Sub New(Optional ByRef IdPasillo As Object = Nothing, Optional ByRef IdSeccion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef Orden As Object = Nothing, Optional ByRef Tipo As Object = Nothing, Optional ByRef Saturacion As Object = Nothing, Optional ByRef Estado As Object = Nothing)
        If Not IdPasillo Is Nothing Then
            If Not IdPasillo Is DBNull.Value Then Me._IdPasillo = IdPasillo
        End If
        If Not IdSeccion Is Nothing Then
            If Not IdSeccion Is DBNull.Value Then Me._IdSeccion = IdSeccion
        End If
        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then Me._Denominacion = Denominacion
        End If
        If Not Orden Is Nothing Then
            If Not Orden Is DBNull.Value Then Me._Orden = Orden
        End If
        If Not Tipo Is Nothing Then
            If Not Tipo Is DBNull.Value Then Me._Tipo = Tipo
        End If
        If Not Saturacion Is Nothing Then
            If Not Saturacion Is DBNull.Value Then Me._Saturacion = Saturacion
        End If
        ' A skipped Estado stays Nothing rather than an empty string.
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then Me._Estado = Estado
        End If
    End Sub

    Public Property IdPasillo() As Integer
        Get
            Return _IdPasillo
        End Get
        Set(value As Integer)
            _IdPasillo = value
        End Set
    End Property

    Public Property IdSeccion() As Integer
        Get
            Return _IdSeccion
        End Get
        Set(value As Integer)
            _IdSeccion = value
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

    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(value As Integer)
            _Orden = value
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

    ''' <summary>
    ''' Saturacion accepts any Integer without bounds, so negative values are kept as given.
    ''' </summary>
    Public Property Saturacion() As Integer
        Get
            Return _Saturacion
        End Get
        Set(value As Integer)
            _Saturacion = value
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

    Public Property Seccion() As SeccionBE
        Get
            Return _Seccion
        End Get
        Set(value As SeccionBE)
            _Seccion = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the attached section's Denominacion. That value is Nothing when the SeccionBE was
    ''' built with a null or missing Denominacion, so callers get "" only when no section is
    ''' attached at all.
    ''' </summary>
    Public ReadOnly Property DenominacionSeccion As String
        Get
            If Not _Seccion Is Nothing Then
                Return _Seccion.Denominacion
            End If
            Return ""
        End Get
    End Property
End Class
