' Shows one user's row: name, score, a detail name and description, a connection-state strip and a
' colored strip beside the score. Text properties read and write their labels directly, so the
' labels themselves hold that state. The connection strip's color is picked from two stored colors
' only when CCLEstadoConexion is assigned. Hovering over the control or any of its labels or the
' state strip raises a single BRIVIVIAMouseHover event.
Option Strict On
Option Explicit On

Public Class CCLControlPanelUsuarios
    Private _ColorEstadoConectado As Drawing.Color = Drawing.Color.Lime
    Private _ColorEstadoDesonectado As Drawing.Color = Drawing.Color.LightGray
    Public Event BRIVIVIAMouseHover(sender As CCLControlPanelUsuarios, e As EventArgs)
    ''' <summary>
    ''' Holds the connection state, where 1 means connected and every other value means
    ''' disconnected. Its default of 0 does not paint the strip, which keeps its existing color
    ''' until the property is first set.
    ''' </summary>
    Private _EstadoConecion As Integer = 0
    Private _ColorPuntaje As Drawing.Color = Drawing.Color.Lime
    ''' <summary>
    ''' Has no backing field; the label's Text is the stored value.
    ''' </summary>
    Public Property CCLPuntaje As String
        Get
            Return lblPuntaje.Text
        End Get
        Set(value As String)
            lblPuntaje.Text = value
        End Set
    End Property

    Public Property CCLNombreUsuario As String
        Get
            Return lblNombreUsuario.Text
        End Get
        Set(value As String)
            lblNombreUsuario.Text = value
        End Set
    End Property

    Public Property BRIVIVIAColorEstadoConectado() As Drawing.Color
        Get
            Return _ColorEstadoConectado
        End Get
        Set(value As Drawing.Color)
            ' Stored only. The strip is repainted when CCLEstadoConexion is next set.
            _ColorEstadoConectado = value

        End Set
    End Property

    Public Property BRIVIVIAColorEstadoDesconectado() As Drawing.Color
        Get
            Return _ColorEstadoDesonectado
        End Get
        Set(value As Drawing.Color)
            _ColorEstadoDesonectado = value
        End Set
    End Property
    Public Property CCLNombreDetalle As String
        Get
            Return lblNombreDetalle.Text
        End Get
        Set(value As String)
            lblNombreDetalle.Text = value
        End Set
    End Property

    Public Property CCLDescripcionDetalle As String
        Get
            Return lblDescripcionDetalle.Text
        End Get
        Set(value As String)
            lblDescripcionDetalle.Text = value
        End Set
    End Property

    Public Property CCLEstadoConexion As Integer
        Get
            Return _EstadoConecion
        End Get
        Set(value As Integer)
            _EstadoConecion = value
            ' Only an exact 1 selects the connected color. For example, 1 paints Lime by default,
            ' while 0, 2 or -1 all paint LightGray.
            If _EstadoConecion = 1 Then
                pnlEstadoConexion.BackColor = _ColorEstadoConectado
            Else
                pnlEstadoConexion.BackColor = _ColorEstadoDesonectado
            End If

        End Set
    End Property

    Public Property CCLColorPuntaje As Drawing.Color
        Get
            Return _ColorPuntaje
        End Get
        Set(value As Drawing.Color)
            ' Unlike the two state colors, this color is applied to pnlColorTarea as soon as it is
            ' set.
            _ColorPuntaje = value
            pnlColorTarea.BackColor = _ColorPuntaje
        End Set
    End Property


    Private Sub lblNombreUsuario_Click(sender As Object, e As EventArgs) Handles lblNombreUsuario.Click

    End Sub

    ''' <summary>
    ''' Handles hover for the control and each listed child, so listeners get one event whose sender
    ''' is this control rather than the child under the pointer.
    ''' </summary>
    Private Sub ControlPanelIndicadorBRIVIVIA_MouseHover(sender As Object, e As EventArgs) Handles Me.MouseHover, pnlEstadoConexion.MouseHover, lblPuntaje.MouseHover, lblNombreUsuario.MouseHover, lblNombreDetalle.MouseHover, lblDescripcionDetalle.MouseHover
        Try
            RaiseEvent BRIVIVIAMouseHover(Me, e)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
