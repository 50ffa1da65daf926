''' <summary>
''' The main MDI window: it shows or hides its menu bar, toolbar and info panel depending on the
''' security context, and opens child report windows that share that context. After the window is
''' first shown, InitializeSecurityContext either fills in the user, depot and owner labels and
''' reveals the bars, or hides them and opens the login dialog modally. Logout disables and hides
''' the bars, logs the context out, tries to close each open MDI child, reopens the login dialog and
''' then runs InitializeSecurityContext again. Closing the window logs out first if the user is
''' still authenticated, then ends the application; the Exiting flag lets this happen only once.
''' </summary>
Public Class MainForm

#Region "Fields"

    ''' <summary>
    ''' Set once in the constructor and passed unchanged to every child form, so they all see the
    ''' same authentication, depot and owner. Only the reference is copied, so reassigning the
    ''' caller's ByRef variable later does not change this field.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Public Id As String = String.Empty

#End Region

#Region "Constructor"
    Sub New(ByRef ctx As FensaLia.SecurityContext)

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = ctx
        ' Must come after InitializeComponent, because it writes to controls that
        ' InitializeComponent creates.
        SetResources()
    End Sub

#End Region

#Region "Public Set Methods"
    Private Sub SetResources()
        ' Strings are looked up by key in the language resource set, which is disposed when the
        ' Using block ends. GetString returns Nothing for a missing key, and the control's text
        ' then shows empty.
        Using rs As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' With no Title, the assembly name minus its extension is used.
            ' GetFileNameWithoutExtension drops everything after the last dot, so an assembly
            ' named "Wms.Reports" would give the caption "Wms".
            If Not My.Application.Info.Title = "" Then
                Me.Text = My.Application.Info.Title
            Else
                Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            ' This caption stays only while nobody is logged in. InitializeSecurityContext
            ' replaces it with the user name.
            TsbUserName.Text = rs.GetString("MenuFrmUserNameLbl")
            TsbLogout.Text = rs.GetString("MenuFrmLogoutBtn")
            LblOwner.Text = rs.GetString("MenuFrmOwnerLbl")
            LblDepot.Text = rs.GetString("MenuFrmDepotLbl")
        End Using
    End Sub

#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Runs after the window is first on screen, so the login dialog, if needed, opens over a
    ''' visible window.
    ''' </summary>
    Private Sub MDIParent_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        InitializeSecurityContext()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Called on Shown, at the end of Logout, and from Logout's error path. Each branch sets
    ''' Enabled and Visible together, so the three bars never differ from one another.
    ''' </summary>
    Public Sub InitializeSecurityContext()
        'controlamos la barra de menu si el usuario esta conectado
        If ctx.IsAuthenticated Then
            TsbUserName.Text = ctx.UserName
            Me.MenuStrip.Enabled = True
            Me.ToolStrip.Enabled = True
            Me.PanelInfo.Enabled = True

            Me.MenuStrip.Visible = True
            Me.ToolStrip.Visible = True
            Me.PanelInfo.Visible = True

            ' Depot and Owner are read only in the authenticated branch.
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
        Else
            Me.MenuStrip.Enabled = False
            Me.ToolStrip.Enabled = False
            Me.PanelInfo.Enabled = False

            Me.MenuStrip.Visible = False
            Me.ToolStrip.Visible = False
            Me.PanelInfo.Visible = False

            ' ShowDialog blocks here until the login dialog closes.
            _LoginForm.ShowDialog()
        End If

    End Sub

    Private Sub CerrarSesionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TsbLogout.Click
        Logout()

    End Sub

    ''' <summary>
    ''' The bars are disabled before anything else, so no menu or toolbar click can open a child
    ''' while logout is in progress.
    ''' </summary>
    Public Sub Logout()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.MenuStrip.Enabled = False
            Me.ToolStrip.Enabled = False
            Me.PanelInfo.Enabled = False
            ctx.Logout()
            ' Runs from the highest index down, because closing a form removes it from OpenForms.
            ' With four open forms and children at 2 and 3, closing 3 then 2 leaves the lower
            ' indices unchanged, whereas counting up would skip entries.
            For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                ' Each close has its own Try, so one child that fails to close does not stop the
                ' rest from closing.
                Try
                    If Application.OpenForms(i).IsMdiChild Then
                        Application.OpenForms(i).Close()
                    End If
                Catch ex As Exception
                    Debug.WriteLine(ex.Message)
                End Try
            Next

            Me.MenuStrip.Visible = False
            Me.ToolStrip.Visible = False
            Me.PanelInfo.Visible = False
            ' The same login dialog instance is reset and shown again rather than recreated.
            _LoginForm.ReInitialize()
            _LoginForm.ShowDialog()
            ' Dalvodex's login dialog brings back its own menu window; this one shows its bars again.
            InitializeSecurityContext()
        Catch ex As Exception
            ' On any error, the bars are brought back in line with whatever state ctx is now in.
            Debug.WriteLine(ex.Message)
            InitializeSecurityContext()
        Finally
            ' In Finally, so the wait cursor is cleared on both the normal and the error path.
            Me.Cursor = Cursors.[Default]
        End Try

    End Sub

    ''' <summary>
    ''' The base method is not called, so the form skips painting its own background.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' Don't paint background
    End Sub

    ''' <summary>
    ''' Set by the first FormClosing and never reset.
    ''' </summary>
    Private Exiting As Boolean

    Private Sub MDIParent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono, Application.Exit raises FormClosing again: only the first one logs out and exits.
        If Exiting Then Return
        Exiting = True
        Try
            ' Logout here also goes through its login dialog steps before the Finally block is
            ' reached.
            If ctx.IsAuthenticated Then
                Logout()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Placed in Finally, so the application ends even if Logout throws.
            Application.Exit()
            ' Under Mono, Application.Exit from a modal window (Dalvodex's menu opens this one so) leaves the main
            ' window's loop running with no window left: the program ends here, as Application.Exit ends it on Windows.
            If Modal Then Environment.Exit(0)
        End Try
    End Sub

#End Region

#Region "MDI Window Menu and Toolbar "
    'View menu
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click

        ' '' ''Show/Hide StatusStrip control
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    'Window Menu
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click

        '' '' ''Layout MDI Children in Cascade
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        ' '' ''Layout MDI Children in TileVertical
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        ' '' ''Layout MDI Children in TileHorizontal
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        ' '' ''Layout MDI Children in ArrangeIcons
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array, so closing children while the loop runs does not change what
    ''' is being iterated.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' '' ''Close all child forms of the parent
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

#End Region

    Private Sub TransaccionesDeMaterialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransaccionesDeMaterialToolStripMenuItem.Click
        ' Each click creates a new instance, so repeated clicks open several copies. All of them
        ' receive the shared ctx and are parented to this window, so Logout and Close All reach
        ' them.
        Dim f As New MaterialTransactionsForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub InventarioDeMaterialesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventarioDeMaterialesToolStripMenuItem.Click
        Dim f As New InventoryItemsForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub InventarioPorUbicacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventarioPorUbicacionesToolStripMenuItem.Click
        Dim f As New InventoryLocationsForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub TareasPorUsuarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TareasPorUsuarioToolStripMenuItem.Click
        Dim f As New UserTasks(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MovimientosDeAlmacenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientosDeAlmacenToolStripMenuItem.Click
        Dim f As New KardexForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub InventarioDeMaterialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventarioDeMaterialToolStripMenuItem.Click
        Dim f As New InventorySkuForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ReservaDeMaterialEtiquetasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReservaDeMaterialEtiquetasToolStripMenuItem.Click
        Dim f As New LpnBookingForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MapaDeUbicacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapaDeUbicacionesToolStripMenuItem.Click
        Dim f As New RackPositionsForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub TareasDeSeparionDeMaterialesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TareasDeSeparionDeMaterialesToolStripMenuItem.Click
        Dim f As New PickingZoneTasksForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ReservaDeDocumentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReservaDeDocumentosToolStripMenuItem.Click
        Dim f As New OutboundOrdersBookingForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub TareasDeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TareasDeToolStripMenuItem.Click
        Dim f As New OutboundTasksForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DespachosConMaterialPendienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DespachosConMaterialPendienteToolStripMenuItem.Click
        Dim f As New IncompleteShipmentsForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub PedidosDespachadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PedidosDespachadosToolStripMenuItem.Click
        Dim f As New SummaryInsurancesForm(ctx)
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' Opens its form the same way as the handlers above: a new instance with ctx, shown as an MDI
    ''' child.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim frm As New DeliveryOrderForm(ctx)
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub TareasPorUnPeriodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TareasPorUnPeriodoToolStripMenuItem.Click
        Dim frm As New UserTasksByDatesForm(ctx)
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' Like every report handler here, it does not check authentication itself; the disabled menu
    ''' bar is what prevents use before login.
    ''' </summary>
    Private Sub SeparacionPedidosPorTransporteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeparacionPedidosPorTransporteToolStripMenuItem.Click
        Dim frm As New OutboundOrdersBookingTransportForm(ctx)
        frm.MdiParent = Me
        frm.Show()
    End Sub
End Class
