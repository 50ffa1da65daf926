''' <summary>
''' Holds an EtiquetaBE passed to the constructor and rebuilds its Textos and Codigos lists from the
''' child controls on demand. Reading GetValue clears both lists on that same object and walks the
''' direct children in collection order. It appends each CtlTextoEtiqueta's GetValue to Textos and
''' each CtlCodigoBEtiqueta's GetValue to Codigos, skips other controls, and returns the changed
''' object itself. Value must be non-null before GetValue is read. Escala, DpiX and DpiY are only
''' stored here, and scroll messages focus the control before normal handling.
''' </summary>
Public Class CtlEtiqueta

    Private _Value As EtiquetaBE
    Public Property Value As EtiquetaBE
        Get
            Return _Value
        End Get
        Set(value As EtiquetaBE)
            _Value = value
        End Set
    End Property

    Public ReadOnly Property GetValue As EtiquetaBE
        Get
            _Value.Textos.Clear()
            _Value.Codigos.Clear()

            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is CtlTextoEtiqueta Then
                    Dim obj As CtlTextoEtiqueta = ctl
                    _Value.Textos.Add(obj.GetValue)
                End If
                If TypeOf ctl Is CtlCodigoBEtiqueta Then
                    Dim obj As CtlCodigoBEtiqueta = ctl
                    _Value.Codigos.Add(obj.GetValue)
                End If
            Next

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

    Public Sub New(o As EtiquetaBE)
        MyBase.New()
        InitializeComponent()

        Me._Value = o
    End Sub

#Region "Custom Region"
    Const WM_HSCROLL = 276
    Const WM_VSCROLL = 277
    Protected Overrides Sub WndProc(ByRef msg As Message)
        If msg.Msg = WM_VSCROLL Or msg.Msg = WM_HSCROLL Then
            Me.Focus()
        End If
        MyBase.WndProc(msg)
    End Sub
#End Region

End Class
