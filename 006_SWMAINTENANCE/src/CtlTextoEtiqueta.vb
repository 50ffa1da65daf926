''' <summary>
''' Describes its own placement and font as a TextoEtiquetaBE, which the constructor creates with
''' Nothing fields alongside the stored Escala, DpiX and DpiY. Each GetValue read overwrites that
''' one instance. The location is converted with Util.PixelsToMM, using DpiX for X and DpiY for Y.
''' Tamanio is the font size rounded by CInt (10.5 gives 10, 11.5 gives 12), and Rotacion is reset
''' to 0. Estilo maps Regular, Bold and Italic to N, B and I; a combined style such as Bold plus
''' Italic matches no case and keeps the previous Estilo. Scroll messages focus the control before
''' normal handling.
''' </summary>
Public Class CtlTextoEtiqueta

    Private _Value As TextoEtiquetaBE
    Public Property Value As TextoEtiquetaBE
        Get
            Return _Value
        End Get
        Set(value As TextoEtiquetaBE)
            _Value = value
        End Set
    End Property

    Public ReadOnly Property GetValue As TextoEtiquetaBE
        Get
            _Value.Texto = Me.Text
            _Value.Nombre = Me.Name
            _Value.X = Util.PixelsToMM(Me.Location.X, _DpiX)
            _Value.Y = Util.PixelsToMM(Me.Location.Y, _DpiY)
            _Value.Fuente = Me.Font.OriginalFontName
            _Value.Tamanio = CInt(Me.Font.Size)
            _Value.Alto = Util.PixelsToMM(Me.Font.Size, _DpiY)
            Select Case Me.Font.Style
                Case FontStyle.Regular : _Value.Estilo = "N"
                Case FontStyle.Bold : _Value.Estilo = "B"
                Case FontStyle.Italic : _Value.Estilo = "I"
            End Select
            _Value.Rotacion = 0
            Return _Value
        End Get
    End Property

    Private _Escala As Single
    Public Property Escala As Single
        Get
            Return _Escala
        End Get
        Set(value As Single)
            _Escala = value
        End Set
    End Property

    Private _DpiX As Single
    Public Property DpiX As Single
        Get
            Return _DpiX
        End Get
        Set(value As Single)
            _DpiX = value
        End Set
    End Property

    Private _DpiY As Single
    Public Property DpiY As Single
        Get
            Return _DpiY
        End Get
        Set(value As Single)
            _DpiY = value
        End Set
    End Property

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New(ByVal Escala As Single, ByVal DpiX As Single, ByVal DpiY As Single)
        MyBase.New()
        InitializeComponent()

        _Escala = Escala
        _DpiX = DpiX
        _DpiY = DpiY
        _Value = New TextoEtiquetaBE(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, Nothing)
    End Sub

#Region "Custom Region"
    Const WM_HSCROLL = 276
    Const WM_VSCROLL = 277
    Protected Overrides Sub WndProc(ByRef msg As Message)

        'Force focus on vertical And horizontal scroll.
        If msg.Msg = WM_VSCROLL Or msg.Msg = WM_HSCROLL Then
            Me.Focus()
        End If

        MyBase.WndProc(msg)
    End Sub
#End Region

End Class
