''' <summary>
''' Holds one printer configuration: its identity, name and description, the port it is reached on,
''' several print settings, and the id of the warehouse it belongs to. Every setting is stored as
''' text with no parsing or validation, so any numeric meaning is applied by the code that reads it.
''' The constructor accepts raw Objects so a database row's values can be passed directly, and the
''' properties simply read and write the private fields.
''' </summary>
Public Class ImpresoraBE

    Private _IdImpresora As Integer
    Private _Nombre As String
    Private _Descripcion As String
    ''' <summary>
    ''' Port text is kept as given; nothing here checks its format.
    ''' </summary>
    Private _Puerto As String
    ''' <summary>
    ''' Velocidad through OffSet are strings, so a number passed to the constructor is stored as its
    ''' text form; for example, 4 becomes "4".
    ''' </summary>
    Private _Velocidad As String
    Private _Densidad As String
    Private _Sensor As String
    Private _Orientacion As String
    Private _OffSet As String
    ''' <summary>
    ''' Defaults to 0 when the constructor gets Nothing or DBNull, which cannot be told apart from
    ''' an explicit 0.
    ''' </summary>
    Private _IdAlmacen As Integer

    ''' <summary>
    ''' Takes ten arguments in field order. A Nothing or DBNull argument leaves its field at 0 or
    ''' Nothing. The two integer ids are converted late-bound, so a non-numeric string for
    ''' IdImpresora or IdAlmacen throws InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByRef IdImpresora = Nothing, Optional ByRef Nombre = Nothing, Optional ByRef Descripcion = Nothing, Optional ByRef Puerto = Nothing, Optional ByRef Velocidad = Nothing, Optional ByRef Densidad = Nothing, Optional ByRef Sensor = Nothing, Optional ByRef Orientacion = Nothing, Optional ByRef OffSet = Nothing, Optional ByRef IdAlmacen = Nothing)

        If Not IdImpresora Is Nothing Then If Not IdImpresora Is DBNull.Value Then _IdImpresora = IdImpresora
        If Not Nombre Is Nothing Then If Not Nombre Is DBNull.Value Then _Nombre = Nombre
        If Not Descripcion Is Nothing Then If Not Descripcion Is DBNull.Value Then _Descripcion = Descripcion
        If Not Puerto Is Nothing Then If Not Puerto Is DBNull.Value Then _Puerto = Puerto
        If Not Velocidad Is Nothing Then If Not Velocidad Is DBNull.Value Then _Velocidad = Velocidad
        If Not Densidad Is Nothing Then If Not Densidad Is DBNull.Value Then _Densidad = Densidad
        If Not Sensor Is Nothing Then If Not Sensor Is DBNull.Value Then _Sensor = Sensor
        If Not Orientacion Is Nothing Then If Not Orientacion Is DBNull.Value Then _Orientacion = Orientacion
        If Not OffSet Is Nothing Then If Not OffSet Is DBNull.Value Then _OffSet = OffSet
        If Not IdAlmacen Is Nothing Then If Not IdAlmacen Is DBNull.Value Then _IdAlmacen = IdAlmacen

    End Sub

    Public Property IdImpresora() As Integer
        Get
            Return _IdImpresora
        End Get
        Set(ByVal value As Integer)
            _IdImpresora = value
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

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    Public Property Puerto() As String
        Get
            Return _Puerto
        End Get
        Set(ByVal value As String)
            _Puerto = value
        End Set
    End Property

    Public Property Velocidad() As String
        Get
            Return _Velocidad
        End Get
        Set(ByVal value As String)
            _Velocidad = value
        End Set
    End Property

    Public Property Densidad() As String
        Get
            Return _Densidad
        End Get
        Set(ByVal value As String)
            _Densidad = value
        End Set
    End Property

    Public Property Sensor() As String
        Get
            Return _Sensor
        End Get
        Set(ByVal value As String)
            _Sensor = value
        End Set
    End Property

    Public Property Orientacion() As String
        Get
            Return _Orientacion
        End Get
        Set(ByVal value As String)
            _Orientacion = value
        End Set
    End Property

    Public Property OffSet() As String
        Get
            Return _OffSet
        End Get
        Set(ByVal value As String)
            _OffSet = value
        End Set
    End Property

    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property

End Class
