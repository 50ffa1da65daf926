' A Windows Forms user control that shows a score label, a description label and an image on a
' colored background panel. Most properties pass straight through to those child controls, while
' CCLConsulta keeps its string in the control's own field. Clicks and mouse hovers on the control
' or any of its four children are funneled into two events, each sending the control itself as
' sender.
Imports System.Drawing
Imports System.Windows.Forms
Public Class CCLControlPanelIndicador

#Region "EVENTOS"

    Public Event CCLSeleccionarindicador(ByVal sender As CCLControlPanelIndicador, ByVal e As System.EventArgs)
    Public Event BRIVIVIAMouseHover(ByVal sender As CCLControlPanelIndicador, ByVal e As System.EventArgs)

#End Region

#Region "PROPIEDADES"

    Public Property BRIVIVIATextoIndicador() As String
        Get
            Return lblPuntaje.Text
        End Get
        Set(ByVal value As String)
            lblPuntaje.Text = value
        End Set
    End Property

    Public Property CCLDescripcion() As String
        Get
            Return lblDescripcion.Text
        End Get
        Set(ByVal value As String)
            lblDescripcion.Text = value
        End Set
    End Property

    Public Property CCLImagen() As Bitmap
        Get
            Return pbImagen.Image
        End Get
        Set(ByVal value As Bitmap)
            pbImagen.Image = value
        End Set
    End Property

    Public Property CCLColorFondo() As Color
        Get
            Return pnlFondo.BackColor
        End Get
        Set(ByVal value As Color)
            ' The picture box gets the same color so the area behind the image matches the panel;
            ' the getter reads only the panel's color.
            Me.pnlFondo.BackColor = value
            Me.pbImagen.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same label as BRIVIVIATextoIndicador.
    ''' </summary>
    Public Property CCLPuntaje() As String
        Get
            Return lblPuntaje.Text
        End Get
        Set(ByVal value As String)
            lblPuntaje.Text = value
        End Set
    End Property

    Public Property BRIVIVIALabelNombre() As Label
        Get
            Return lblDescripcion
        End Get
        Set(ByVal value As Label)
            ' The label field is bound through Handles clauses, so assigning a new label moves the
            ' Click and MouseHover handlers to it, and CCLDescripcion then reads that label.
            lblDescripcion = value
        End Set
    End Property

    Public Property CCLLabelIndicador() As Label
        Get
            Return lblPuntaje
        End Get
        Set(ByVal value As Label)
            lblPuntaje = value
        End Set
    End Property

    Public Property BRIVIVIAPictureBox() As PictureBox
        Get
            Return pbImagen
        End Get
        Set(ByVal value As PictureBox)
            pbImagen = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so CCLConsulta returns an empty string until
    ''' it is set.
    ''' </summary>
    Private _Consulta As String = String.Empty

    Public Property CCLConsulta() As String
        Get
            Return _Consulta
        End Get
        Set(ByVal value As String)
            _Consulta = value
        End Set
    End Property

#End Region

#Region "METODOS Y FUNCIONES"

    ''' <summary>
    ''' All five sources share one handler, so a click anywhere in the control raises a single event
    ''' with this control as sender, not the child that was clicked.
    ''' </summary>
    Private Sub ControlPanelIndicadorBRIVIVIA_Click(sender As Object, e As EventArgs) Handles MyBase.Click, pnlFondo.Click, pbImagen.Click, lblDescripcion.Click, lblPuntaje.Click
        RaiseEvent CCLSeleccionarindicador(Me, e)
    End Sub

    ''' <summary>
    ''' Hover follows the same funneling as Click, so subscribers never see which child was under
    ''' the mouse.
    ''' </summary>
    Private Sub ControlPanelIndicadorBRIVIVIA_MouseHover(sender As Object, e As EventArgs) Handles MyBase.MouseHover, pnlFondo.MouseHover, pbImagen.MouseHover, lblDescripcion.MouseHover, lblPuntaje.MouseHover
        Try
            RaiseEvent BRIVIVIAMouseHover(Me, e)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
