' A dashboard panel with three collapsible sections (a user list, a task list and an indicators
' area) and a content panel that hosts stacked screens. Callers must run Initialize first: it
' builds the two backing tables, clears the row panels and lets the resize logic start.
' AgregarUsuarios and AgregarTareas then each store a row in their table and add a top-docked row
' control with a hover highlight. Open and close buttons swap each section with its restore
' button, and AbrirIndicadoresDetalle hides the shared list container once both lists are closed.
' CerrarFormularioContenido and CerrarFormularios remove and dispose hosted screens, one at a time
' or all at once.
Imports SigwareControlsC
Imports System.Windows.Forms.DataVisualization.Charting

Public Class BRIVIVIAControlPanel
    ''' <summary>
    ''' Stays True until the Finally in Initialize, so Resize events raised while the control is
    ''' being built leave the task panel's height alone.
    ''' </summary>
    Dim boolCargando As Boolean = True
    Dim converter As ImageConverter = New ImageConverter()

    ''' <summary>
    ''' Copied into each user row's detail label when the row is added, so changing it later does
    ''' not relabel rows already shown.
    ''' </summary>
    Public Property CCLNombreDetalle As String = String.Empty

    ''' <summary>
    ''' Exposes the designer's content panel so screens can be added from outside; the close methods
    ''' read their target through this property.
    ''' </summary>
    Public Property BRIVIVIAPanelContenido As Panel
        Get
            Return pnlContenido
        End Get
        Set(value As Panel)
            pnlContenido = value
        End Set
    End Property

    Private Sub LoadIndicadores(Of T)(ByVal list As IList(Of T))
        Dim i As Integer
        Try
            For i = 0 To 10

            Next


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub MDIPaneles2_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Not boolCargando Then

            ' Sizes the task strip to the control height divided by 2.4; a 600-pixel-high control
            ' gives CInt(250.0) = 250 pixels.
            pnlTareas.Size = New Size(pnlTareas.Width, CInt(Me.Height / 2.4))
        End If

    End Sub

    ''' <summary>
    ''' With users closed, tasks take the whole container, and AbrirIndicadoresDetalle then hides
    ''' the container if tasks were already closed too.
    ''' </summary>
    Private Sub btnCerrarUsuarios_Click(sender As Object, e As System.EventArgs) Handles btnCerrarUsuarios.Click
        btnUsuarios.Visible = True
        tsUsuarios.Visible = False
        pnlUsuarios.Visible = False
        pnlTareas.Dock = DockStyle.Fill
        AbrirIndicadoresDetalle()
    End Sub

    Private Sub btnCerrarTareas_Click(sender As Object, e As System.EventArgs) Handles btnCerrarTareas.Click
        btnTareas.Visible = True
        tsTareas.Visible = False
        pnlTareas.Visible = False
        pnlUsuarios.Dock = DockStyle.Fill
        AbrirIndicadoresDetalle()
    End Sub

    ''' <summary>
    ''' Raised only from the indicators toolstrip click, with no arguments.
    ''' </summary>
    Public Event CCLConsultarDatos()
    ''' <summary>
    ''' Users always end up visible here, so tasks go back to a top strip with no check, unlike
    ''' btnTareas_Click.
    ''' </summary>
    Private Sub btnUsuarios_Click(sender As Object, e As System.EventArgs) Handles btnUsuarios.Click
        btnUsuarios.Visible = False
        tsUsuarios.Visible = True
        pnlUsuarios.Visible = True
        pnlUsuarios.Dock = DockStyle.Fill
        pnlTareas.Dock = DockStyle.Top
        pnlUsuariosTareas.Visible = True
    End Sub

    Private Sub btnTareas_Click(sender As Object, e As System.EventArgs) Handles btnTareas.Click
        btnTareas.Visible = False
        tsTareas.Visible = True
        pnlTareas.Visible = True
        pnlUsuarios.Dock = DockStyle.Fill
        pnlTareas.Dock = DockStyle.Top
        ' When the user list is closed, the task list fills the container instead of keeping a top
        ' strip.
        If Not pnlUsuarios.Visible Then pnlTareas.Dock = DockStyle.Fill
        pnlUsuariosTareas.Visible = True
    End Sub

    Private Sub AbrirIndicadoresDetalle()

        Try
            ' The container is hidden only when both lists are closed; the non-short-circuit And
            ' reads both flags.
            If Not pnlUsuarios.Visible And Not pnlTareas.Visible Then
                pnlUsuariosTareas.Visible = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Sub btnIndicadores_Click(sender As Object, e As System.EventArgs) Handles btnIndicadores.Click
        btnIndicadores.Visible = False
        tsIndicadores.Visible = True
        pnlIndicadores.Visible = True

    End Sub

    Private Sub btnCerrarIndicadores_Click(sender As Object, e As System.EventArgs) Handles btnCerrarIndicadores.Click
        btnIndicadores.Visible = True
        tsIndicadores.Visible = False
        pnlIndicadores.Visible = False
    End Sub

    Dim dtUsuarios As DataTable = Nothing
    Dim dtTareas As DataTable = Nothing
    ''' <summary>
    ''' Needs Initialize first, because dtUsuarios is Nothing until then and Rows.Add would throw.
    ''' The table stores NombreUsuario while the row shows NombreUsuarioDescrion, and CantidadTareas
    ''' is only displayed.
    ''' </summary>
    Public Sub AgregarUsuarios(ColorPuntaje As Integer, Puntaje As Decimal, EstadoConexion As Integer, NombreUsuarioDescrion As String, NombreUsuario As String, CantidadTareas As Integer)
        Dim nuevoUsuario As CCLControlPanelUsuarios
        Try
            dtUsuarios.Rows.Add(ColorPuntaje, Puntaje, EstadoConexion, NombreUsuario)

            nuevoUsuario = New CCLControlPanelUsuarios
            nuevoUsuario.Dock = DockStyle.Top

            ' Zero means no color and gives light gray. Any other value is read as a packed ARGB
            ' integer, so &HFFFF0000 (-65536) gives opaque red.
            If ColorPuntaje = 0 Then
                nuevoUsuario.CCLColorPuntaje = Color.LightGray
            Else
                nuevoUsuario.CCLColorPuntaje = Color.FromArgb(ColorPuntaje)
            End If

            nuevoUsuario.CCLEstadoConexion = EstadoConexion
            nuevoUsuario.CCLNombreUsuario = NombreUsuarioDescrion
            ' CStr formats with the current culture, so the decimal separator follows the
            ' machine's locale.
            nuevoUsuario.CCLPuntaje = CStr(Puntaje)
            nuevoUsuario.lblNombreDetalle.Text = CCLNombreDetalle
            nuevoUsuario.lblDescripcionDetalle.Text = CantidadTareas.ToString


            ' Hovering a row whitens every other row in the user panel, and this row keeps its
            ' highlight.
            AddHandler nuevoUsuario.MouseEnter, AddressOf PanelUsuariosMouseHover

            pnlDetalleUsuarios.Controls.Add(nuevoUsuario)

            ' DoEvents lets the panel lay out the new row before the scroll position is reset to
            ' the top.
            Application.DoEvents()
            pnlDetalleUsuarios.VerticalScroll.Value = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub PanelUsuariosMouseHover(sender As CCLControlPanelUsuarios, e As System.EventArgs)
        pnlDetalleUsuarios.Focus()
        sender.BackColor = Color.WhiteSmoke

        For i As Integer = 0 To pnlDetalleUsuarios.Controls.Count - 1
            ' Every child of the panel must be a CCLControlPanelUsuarios or this cast throws.
            ' Rows are matched by display name, so rows sharing a name stay highlighted together.
            If DirectCast(pnlDetalleUsuarios.Controls(i), CCLControlPanelUsuarios).CCLNombreUsuario <> sender.CCLNombreUsuario Then pnlDetalleUsuarios.Controls(i).BackColor = Color.White
        Next
        sender.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Same highlighting as PanelUsuariosMouseHover, but over the task panel, with task rows
    ''' matched by their task text.
    ''' </summary>
    Private Sub PanelTareasMouseHover(sender As CCLControlPanelUsuarios, e As System.EventArgs)
        pnlDetalleTareas.Focus()
        sender.BackColor = Color.WhiteSmoke

        For i As Integer = 0 To pnlDetalleTareas.Controls.Count - 1
            If DirectCast(pnlDetalleTareas.Controls(i), CCLControlPanelUsuarios).CCLNombreUsuario <> sender.CCLNombreUsuario Then pnlDetalleTareas.Controls(i).BackColor = Color.White
        Next
        sender.BackColor = Color.WhiteSmoke
    End Sub


    Public Sub AgregarTareas(ColorTarea As Integer, Cantidad As Integer, Tarea As String)
        Dim nuevaTarea As CCLControlPanelUsuarios
        Try
            ' Same precondition as AgregarUsuarios: dtTareas exists only after Initialize.
            dtTareas.Rows.Add(ColorTarea, Cantidad, Tarea)
            nuevaTarea = New CCLControlPanelUsuarios
            nuevaTarea.Dock = DockStyle.Top

            If ColorTarea = 0 Then
                nuevaTarea.CCLColorPuntaje = Color.LightGray
            Else
                nuevaTarea.CCLColorPuntaje = Color.FromArgb(ColorTarea)
            End If

            nuevaTarea.CCLNombreUsuario = Tarea
            nuevaTarea.CCLPuntaje = CStr(Cantidad)
            ' Tasks have no connection state, so every task row gets 0.
            nuevaTarea.CCLEstadoConexion = 0

            AddHandler nuevaTarea.MouseEnter, AddressOf PanelTareasMouseHover

            pnlDetalleTareas.Controls.Add(nuevaTarea)
            Application.DoEvents()
            pnlDetalleTareas.VerticalScroll.Value = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Safe to call again as a reset: it replaces both tables and clears all rows. Errors go to a
    ''' message box instead of being rethrown, and the Finally still ends the loading phase.
    ''' </summary>
    Public Sub Initialize()
        Try
            ' The restore buttons start hidden because every section starts open.
            btnUsuarios.Visible = False
            btnTareas.Visible = False
            btnIndicadores.Visible = False

            dtUsuarios = New DataTable

            dtTareas = New DataTable

            dtUsuarios.Columns.Add("ColorPuntaje", GetType(Integer))

            dtUsuarios.Columns.Add("Puntaje", GetType(Decimal))
            dtUsuarios.Columns.Add("EstadoConexion", GetType(Integer))
            dtUsuarios.Columns.Add("NombreUsuario", GetType(String))

            dtTareas.Columns.Add("ColorTarea", GetType(Integer))
            dtTareas.Columns.Add("Cantidad", GetType(Integer))
            dtTareas.Columns.Add("Tarea", GetType(String))

            pnlDetalleUsuarios.Controls.Clear()
            pnlDetalleTareas.Controls.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            boolCargando = False
        End Try
    End Sub

    Private Sub tsIndicadores_Click(sender As Object, e As System.EventArgs) Handles tsIndicadores.Click
        RaiseEvent CCLConsultarDatos()
    End Sub

    Public Sub CerrarFormularioContenido()
        Try
            ' Index 0 is the front of the z-order, so this closes the screen currently shown and
            ' then brings the next one forward. On an empty panel the lookup throws, and the message
            ' goes to ShowError.
            Dim ctlCerrar As Control = BRIVIVIAPanelContenido.Controls(0)
            BRIVIVIAPanelContenido.Controls.RemoveAt(0)
            ctlCerrar.Dispose()
            If BRIVIVIAPanelContenido.Controls.Count > 0 Then BRIVIVIAPanelContenido.Controls(0).BringToFront()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the controls into an array before clearing, so the loop disposes from a fixed list
    ''' rather than from the live collection. On an empty panel the array bound is -1, which gives a
    ''' zero-length array, so nothing is disposed.
    ''' </summary>
    Public Sub CerrarFormularios()
        Try

            Dim ctlsCerrar(BRIVIVIAPanelContenido.Controls.Count - 1) As Control
            BRIVIVIAPanelContenido.Controls.CopyTo(ctlsCerrar, 0)
            BRIVIVIAPanelContenido.Controls.Clear()
            For Each ctl As Control In ctlsCerrar
                ctl.Dispose()
            Next

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
