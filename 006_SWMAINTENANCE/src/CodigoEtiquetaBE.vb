''' <summary>
''' Describes one code element placed on a label, tied to that label through IdEtiqueta, with a
''' name, the code text, a position, a height, a rotation and two bar values. EtiquetaBE gathers
''' these objects in its Codigos list. Position and height are Doubles, while rotation and the bar
''' values are Integers, so only the first keep fractions. ToString returns the name, so list
''' controls showing these objects display Nombre.
''' </summary>
Public Class CodigoEtiquetaBE

    Private _Id As Integer
    Private _IdEtiqueta As Integer
    Private _Nombre As String
    Private _Codigo As String
    Private _X As Double
    Private _Y As Double
    Private _TipoEtiqueta As String
    Private _Alto As Double
    Private _Rotacion As Integer
    ''' <summary>
    ''' No range check is made on this field or on BarraAncha, so zero or negative values are stored
    ''' as given.
    ''' </summary>
    Private _BarraEstrecha As Integer
    Private _BarraAncha As Integer

    ''' <summary>
    ''' Codigo comes before Nombre here, the reverse of the field order, so positional callers must
    ''' match it. A Nothing or DBNull argument leaves its field at the default. Other values convert
    ''' late-bound: a non-numeric string throws InvalidCastException, and a Double given for
    ''' Rotacion is rounded to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Sub New(Optional ByRef Id = Nothing, Optional ByRef IdEtiqueta = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Nombre = Nothing, Optional ByRef X = Nothing, Optional ByRef Y = Nothing, Optional ByRef TipoEtiqueta = Nothing, Optional ByRef Alto = Nothing, Optional ByRef Rotacion = Nothing, Optional ByRef BarraEstrecha = Nothing, Optional ByRef BarraAncha = Nothing)

        If Not Id Is Nothing Then If Not Id Is DBNull.Value Then _Id = Id
        If Not IdEtiqueta Is Nothing Then If Not IdEtiqueta Is DBNull.Value Then _IdEtiqueta = IdEtiqueta
        If Not Codigo Is Nothing Then If Not Codigo Is DBNull.Value Then _Codigo = Codigo
        If Not Nombre Is Nothing Then If Not Nombre Is DBNull.Value Then _Nombre = Nombre
        If Not X Is Nothing Then If Not X Is DBNull.Value Then _X = X
        If Not Y Is Nothing Then If Not Y Is DBNull.Value Then _Y = Y
        If Not TipoEtiqueta Is Nothing Then If Not TipoEtiqueta Is DBNull.Value Then _TipoEtiqueta = TipoEtiqueta
        If Not Alto Is Nothing Then If Not Alto Is DBNull.Value Then _Alto = Alto
        If Not Rotacion Is Nothing Then If Not Rotacion Is DBNull.Value Then _Rotacion = Rotacion
        If Not BarraEstrecha Is Nothing Then If Not BarraEstrecha Is DBNull.Value Then _BarraEstrecha = BarraEstrecha
        If Not BarraAncha Is Nothing Then If Not BarraAncha Is DBNull.Value Then _BarraAncha = BarraAncha

    End Sub

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property IdEtiqueta() As Integer
        Get
            Return _IdEtiqueta
        End Get
        Set(ByVal value As Integer)
            _IdEtiqueta = value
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

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property

    Public Property X() As Double
        Get
            Return _X
        End Get
        Set(ByVal value As Double)
            _X = value
        End Set
    End Property

    Public Property Y() As Double
        Get
            Return _Y
        End Get
        Set(ByVal value As Double)
            _Y = value
        End Set
    End Property

    Public Property TipoEtiqueta() As String
        Get
            Return _TipoEtiqueta
        End Get
        Set(ByVal value As String)
            _TipoEtiqueta = value
        End Set
    End Property

    Public Property Alto() As Double
        Get
            Return _Alto
        End Get
        Set(ByVal value As Double)
            _Alto = value
        End Set
    End Property

    Public Property Rotacion() As Integer
        Get
            Return _Rotacion
        End Get
        Set(ByVal value As Integer)
            _Rotacion = value
        End Set
    End Property

    Public Property BarraEstrecha() As Integer
        Get
            Return _BarraEstrecha
        End Get
        Set(ByVal value As Integer)
            _BarraEstrecha = value
        End Set
    End Property

    Public Property BarraAncha() As Integer
        Get
            Return _BarraAncha
        End Get
        Set(ByVal value As Integer)
            _BarraAncha = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nombre unchanged, which is Nothing when no name was supplied.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Nombre
    End Function

End Class
