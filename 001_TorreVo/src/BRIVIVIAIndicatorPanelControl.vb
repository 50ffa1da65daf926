' Lays out indicator controls in rows. Each row is a Panel tagged "Panel", and each row holds up
' to CantidadControles indicators docked left. Add fills the first row that is not full, and
' creates a new row docked top when every row is full. Ancho is the width of one indicator.
' Initiallize first sets it from the primary monitor width, and ResizeControl resets it from this
' control's own width on every Resize. Add uses whatever Ancho last held, so it is 0 until one of
' those two has run.
Imports Sigma.Controles
Imports Oracle.DataAccess.Client
Public Class BRIVIVIAIndicatorPanelControl
    Dim desktopSize As System.Drawing.Size
    Dim Ancho As Decimal = 0
    Private _CantidadControles As Integer = 3

    Public Sub Initiallize()
        desktopSize = SystemInformation.PrimaryMonitorSize
        ' Example: a monitor 1290 wide with 3 controls gives (1290 - 10) / 3 ≈ 426.67, which
        ' becomes 427 when the Size is built.
        Ancho = (desktopSize.Width - 10) / _CantidadControles
    End Sub

    Public Sub Add(ByVal Titulo As String, ByVal TipoGrafico As BRIVIVIAIndicatorControl.TipoGrafico, ByVal Formula As String, ByVal Datos As IndicatorDataControl)
        Me.SuspendLayout()
        Dim ControlNuevo As New BRIVIVIAIndicatorControl(Titulo, TipoGrafico, Formula)
        Dim i As Int32 = 0
        Dim Nuevopanel As Boolean = True
        Dim pt As Int32 = 0
        ControlNuevo.Size = New Size(Ancho, ControlNuevo.Size.Height)
        Dim PanelesAgregados As Panel = Nothing
        ' Each existing row adds 200 to pt, so with two rows a new row is given a top of 400.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).Tag = "Panel" Then
                pt = pt + 200
            End If
        Next
        ' The first row holding fewer than CantidadControles children is used. If none is found,
        ' Nuevopanel stays True.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).Tag = "Panel" Then
                If Me.Controls(i).Controls.Count < _CantidadControles Then
                    Nuevopanel = False
                    PanelesAgregados = Me.Controls(i)
                    Exit For
                End If
            End If
        Next

        If Nuevopanel Then
            PanelesAgregados = New Panel()

            PanelesAgregados.SuspendLayout()
            PanelesAgregados.Size = New Size(Me.Width, ControlNuevo.Size.Height)
            PanelesAgregados.Dock = DockStyle.Top
            PanelesAgregados.Tag = "Panel"
            PanelesAgregados.Location = New Point(0, pt)

            Me.Controls.Add(PanelesAgregados)

        End If
        ' Datos is assigned before LoadIndicator runs, so the indicator loads with its data
        ' already set.
        ControlNuevo.Datos = Datos
        ControlNuevo.LoadIndicator()
        ControlNuevo.Dock = DockStyle.Left
        PanelesAgregados.Controls.Add(ControlNuevo)
        PanelesAgregados.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Public Property CantidadControles() As Integer
        Get
            Return _CantidadControles
        End Get
        Set(ByVal value As Integer)
            _CantidadControles = value
        End Set
    End Property

    Private Sub IndicadorPanelControl_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            Call ResizeControl()
        Catch ex As Exception
            ' Resize errors are shown to the user and not passed on to the caller.
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub ResizeControl()
        Try

            If Me.Controls.Count > 0 Then
                Dim cantidadpaneles As Integer = 0

                For i = 0 To Me.Controls.Count - 1
                    If Me.Controls(i).Tag = "Panel" Then
                        cantidadpaneles = cantidadpaneles + 1
                    End If
                Next
                ' Width is taken from this control rather than the monitor. 10 pixels are
                ' reserved, then the rest is split evenly among CantidadControles indicators.
                Ancho = (Me.Size.Width - 10) / _CantidadControles
                For i = 0 To Me.Controls.Count - 1
                    If Me.Controls(i).Tag = "Panel" Then
                        For k = 0 To Me.Controls(i).Controls.Count - 1
                            Me.Controls(i).Controls(k).Size = New Size(Ancho, Me.Controls(i).Size.Height)
                        Next
                        ' The division is reached only inside a tagged row, so cantidadpaneles is
                        ' at least 1 here. Example: a height of 600 with 3 rows gives each row
                        ' 200.
                        Me.Controls(i).Size = New Size(Me.Controls(i).Size.Width, Me.Size.Height / cantidadpaneles)

                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub

End Class
