''' <summary>
''' Describes one text element placed on a label, the counterpart of CodigoEtiquetaBE for text, tied
''' to its label through IdEtiqueta. It carries the text itself, a name, position and height as
''' Doubles, and a font name, size, rotation and style. EtiquetaBE keeps these objects in its Textos
''' list. The constructor takes raw Objects so database values pass straight in, and ToString
''' returns the name for display.
''' </summary>
Public Class TextoEtiquetaBE

    Private _Id As Integer
    Private _IdEtiqueta As Integer
    Private _Nombre As String
    Private _Texto As String
    Private _X As Double
    Private _Y As Double
    ''' <summary>
    ''' The font name is stored as given; nothing here checks that such a font exists.
    ''' </summary>
    Private _Fuente As String
    ''' <summary>
    ''' Integer, unlike Alto, which is a Double, so a fractional size is rounded when set through
    ''' the constructor.
    ''' </summary>
    Private _Tamanio As Integer
    Private _Alto As Double
    Private _Rotacion As Integer
    ''' <summary>
    ''' Style is free text with no check against a fixed set of values.
    ''' </summary>
    Private _Estilo As String

    ''' <summary>
    ''' Texto comes before Nombre in the argument list, so positional callers must keep that order.
    ''' A Nothing or DBNull argument leaves its field at the default. Other values convert
    ''' late-bound with banker's rounding, so a Double of 10.5 for Tamanio is stored as 10 and 11.5
    ''' as 12. A non-numeric string throws InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByRef Id = Nothing, Optional ByRef IdEtiqueta = Nothing, Optional ByRef Texto = Nothing, Optional ByRef Nombre = Nothing, Optional ByRef X = Nothing, Optional ByRef Y = Nothing, Optional ByRef Fuente = Nothing, Optional ByRef Tamanio = Nothing, Optional ByRef Alto = Nothing, Optional ByRef Rotacion = Nothing, Optional ByRef Estilo = Nothing)

        If Not Id Is Nothing Then If Not Id Is DBNull.Value Then _Id = Id
        If Not IdEtiqueta Is Nothing Then If Not IdEtiqueta Is DBNull.Value Then _IdEtiqueta = IdEtiqueta
        If Not Texto Is Nothing Then If Not Texto Is DBNull.Value Then _Texto = Texto
        If Not Nombre Is Nothing Then If Not Nombre Is DBNull.Value Then _Nombre = Nombre
        If Not X Is Nothing Then If Not X Is DBNull.Value Then _X = X
        If Not Y Is Nothing Then If Not Y Is DBNull.Value Then _Y = Y
        If Not Fuente Is Nothing Then If Not Fuente Is DBNull.Value Then _Fuente = Fuente
        If Not Tamanio Is Nothing Then If Not Tamanio Is DBNull.Value Then _Tamanio = Tamanio
        If Not Alto Is Nothing Then If Not Alto Is DBNull.Value Then _Alto = Alto
        If Not Rotacion Is Nothing Then If Not Rotacion Is DBNull.Value Then _Rotacion = Rotacion
        If Not Estilo Is Nothing Then If Not Estilo Is DBNull.Value Then _Estilo = Estilo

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

    Public Property Texto() As String
        Get
            Return _Texto
        End Get
        Set(ByVal value As String)
            _Texto = value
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

    Public Property Fuente() As String
        Get
            Return _Fuente
        End Get
        Set(ByVal value As String)
            _Fuente = value
        End Set
    End Property

    Public Property Tamanio() As Integer
        Get
            Return _Tamanio
        End Get
        Set(ByVal value As Integer)
            _Tamanio = value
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

    Public Property Estilo() As String
        Get
            Return _Estilo
        End Get
        Set(ByVal value As String)
            _Estilo = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nombre, which is Nothing when no name was given, rather than the Texto content.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Nombre
    End Function


End Class
