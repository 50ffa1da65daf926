Partial Public Class CtlCodigoBEtiqueta

    Private _Value As CodigoEtiquetaBE
    Private _Escala As Single
    Private _DpiX As Single
    Private _DpiY As Single

    ''' <summary>
    ''' DpiX and DpiY are kept for GetValue. X converts with DpiX, while Y and the height both
    ''' convert with DpiY.
    ''' </summary>
    Public Sub New(ByVal Escala As Single, ByVal DpiX As Single, ByVal DpiY As Single)
        InitializeComponent()
        Me._Escala = Escala
        Me._DpiX = DpiX
        Me._DpiY = DpiY
        'Inicializamos los datos del codigo
        Me._Value = New CodigoEtiquetaBE
        'Inicializamos todas las propiedades genericas del campo
        Me.Image = My.Resources.PictureCodeImage
        Me.Size = New System.Drawing.Size(233, 73)
        Me.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabIndex = 0
        Me.TabStop = False
    End Sub

    Const WM_VSCROLL As Int32 = &H115
    Const WM_HSCROLL As Int32 = &H114
    ''' <summary>
    ''' Horizontal and vertical scroll messages first move focus to this control, then go on to the
    ''' normal PictureBox handling.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef msg As System.Windows.Forms.Message)
        If (msg.Msg = WM_VSCROLL) Or (msg.Msg = WM_HSCROLL) Then
            Me.Focus()
        End If
        MyBase.WndProc(msg)
    End Sub
    Public Property Value() As CodigoEtiquetaBE
        Get
            Return _Value
        End Get
        Set(ByVal value As CodigoEtiquetaBE)
            _Value = value
        End Set
    End Property
    ''' <summary>
    ''' Each read rewrites Nombre, X, Y, Alto and Rotacion on the same object that Value returns, so
    ''' earlier edits to those fields are lost.
    ''' </summary>
    Public ReadOnly Property GetValue() As CodigoEtiquetaBE
        Get
            'Nombre del componente para administrarlo por codigo
            Me._Value.Nombre = Me.Name
            'Obtenemos la X en mm unicamente...
            Me._Value.X = Util.PixelsToMM(Me.Location.X, Me._DpiX)
            'Obtenemos la Y en mm unicamente...
            Me._Value.Y = Util.PixelsToMM(Me.Location.Y, Me._DpiY)
            'Obtenemos el alto original del elemento y lo pasamos a mm
            Me._Value.Alto = Util.PixelsToMM(Me.Height, Me._DpiY)
            'Obtenemos la rotacion actual - SIEMPRE DEBE SER CERO
            Me._Value.Rotacion = 0
            Return _Value
        End Get
    End Property
End Class
