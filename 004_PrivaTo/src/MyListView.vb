''' <summary>
''' Takes keyboard focus whenever a horizontal or vertical scroll message arrives, then passes every
''' message to the base window procedure for normal handling.
''' </summary>
Public Class MyListView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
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
