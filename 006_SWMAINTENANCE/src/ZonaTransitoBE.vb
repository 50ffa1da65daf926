''' <summary>
''' Holds the data of one ZonaTransitoBE record: integer ids for the zone and its section, a code
''' and a name, integer TiempoTray, DisE and DisS, and string fields VldEntrada, VldSalida, Estado,
''' Ex and ActAut. Values enter through the optional-argument constructor or the properties and are
''' only stored and returned. The class has no relations and no derived members.
''' </summary>
Public Class ZonaTransitoBE

    ''' <summary>
    ''' An argument that is Nothing or DBNull.Value is skipped, so its field keeps 0 or Nothing; any
    ''' other argument is converted to the field type. Ex, DisE and DisS are assigned before Estado,
    ''' unlike the parameter order. This has no effect because each field is set only from its own
    ''' argument.
    ''' </summary>
    Public Sub New(Optional ByRef IdZona As Object = Nothing, Optional ByRef IdSeccion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef TiempoTray As Object = Nothing, Optional ByRef VldEntrada As Object = Nothing, Optional ByRef VldSalida As Object = Nothing, Optional ByRef Estado As Object = Nothing, Optional ByRef Ex As Object = Nothing, Optional ByRef DisE As Object = Nothing, Optional ByRef DisS As Object = Nothing, Optional ByRef ActAut As Object = Nothing)

        If Not IdZona Is Nothing Then
            If Not IdZona Is DBNull.Value Then Me._IdZona = IdZona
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

        If Not TiempoTray Is Nothing Then
            If Not TiempoTray Is DBNull.Value Then Me._TiempoTray = TiempoTray
        End If

        If Not VldEntrada Is Nothing Then
            If Not VldEntrada Is DBNull.Value Then Me._VldEntrada = VldEntrada
        End If

        If Not VldSalida Is Nothing Then
            If Not VldSalida Is DBNull.Value Then Me._VldSalida = VldSalida
        End If

        If Not Ex Is Nothing Then
            If Not Ex Is DBNull.Value Then Me._Ex = Ex
        End If

        If Not DisE Is Nothing Then
            If Not DisE Is DBNull.Value Then Me._DisE = DisE
        End If

        If Not DisS Is Nothing Then
            If Not DisS Is DBNull.Value Then Me._DisS = DisS
        End If

        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then Me._Estado = Estado
        End If

        If Not ActAut Is Nothing Then
            If Not ActAut Is DBNull.Value Then Me._ActAut = ActAut
        End If

    End Sub

    ''' <summary>
    ''' Integer fields read 0 and string fields read Nothing until they are set, so a stored 0
    ''' cannot be told apart from an omitted or null value.
    ''' </summary>
    Dim _IdZona As Integer
    Dim _IdSeccion As Integer
    Dim _Codigo As String
    Dim _Denominacion As String
    ''' <summary>
    ''' TiempoTray, DisE and DisS receive their constructor value through implicit Integer
    ''' conversion. Numeric text such as "30" stores 30, and non-numeric text raises
    ''' InvalidCastException.
    ''' </summary>
    Dim _TiempoTray As Integer
    ''' <summary>
    ''' String fields accept an argument of any type and convert it to text, so a numeric 1 passed
    ''' as VldEntrada is stored as "1".
    ''' </summary>
    Dim _VldEntrada As String
    Dim _VldSalida As String
    Dim _Estado As String
    Dim _DisE As Integer
    Dim _DisS As Integer
    Dim _Ex As String
    Dim _ActAut As String


    Public Property IdZona() As Integer
        Get
            Return _IdZona
        End Get
        Set(ByVal value As Integer)
            _IdZona = value
        End Set
    End Property

    Public Property IdSeccion() As Integer
        Get
            Return _IdSeccion
        End Get
        Set(ByVal value As Integer)
            _IdSeccion = value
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

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property TiempoTray() As Integer
        Get
            Return _TiempoTray
        End Get
        Set(ByVal value As Integer)
            _TiempoTray = value
        End Set
    End Property

    Public Property VldEntrada() As String
        Get
            Return _VldEntrada
        End Get
        Set(ByVal value As String)
            _VldEntrada = value
        End Set
    End Property

    Public Property VldSalida() As String
        Get
            Return _VldSalida
        End Get
        Set(ByVal value As String)
            _VldSalida = value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

    Public Property ActAut() As String
        Get
            Return _ActAut
        End Get
        Set(ByVal value As String)
            _ActAut = value
        End Set
    End Property

    Public Property DisE() As Integer
        Get
            Return _DisE
        End Get
        Set(ByVal value As Integer)
            _DisE = value
        End Set
    End Property

    Public Property DisS() As Integer
        Get
            Return _DisS
        End Get
        Set(ByVal value As Integer)
            _DisS = value
        End Set
    End Property

    ''' <summary>
    ''' Ex is stored and returned unchanged. Like every other setter in this class, this one does no
    ''' validation.
    ''' </summary>
    Public Property Ex() As String
        Get
            Return _Ex
        End Get
        Set(ByVal value As String)
            _Ex = value
        End Set
    End Property

End Class
