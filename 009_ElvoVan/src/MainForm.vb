' Main window of the program: it holds the SecurityContext it is given, shows the menus, toolbar
' and info panel only while that context is authenticated, and otherwise hides them and opens the
' login dialog. Logout and LogoutSplashScreen both call ctx.Logout and close every MDI child.
' Logout then shows the login dialog again, while LogoutSplashScreen starts SplashScreen.exe and
' ends the process. Each menu handler builds a new form from the same ctx field, so all child
' windows share the main window's context. The Exiting flag makes the closing handler log out and
' exit only once.
Imports System.Data.Entity
Imports System.Data.Common
Imports FensaLia

Public Class MainForm

  ''' <summary>
  ''' Read for IsAuthenticated, UserName, Depot and Owner, and passed to the constructor of each
  ''' form opened from the menus.
  ''' </summary>
  Private ctx As SecurityContext
  Public Id As String
  ''' <summary>
  ''' ByRef matters only inside this constructor: the field keeps the object the argument referenced
  ''' when it was assigned.
  ''' </summary>
  Public Sub New(ByRef ctx As SecurityContext)
    MyBase.New()

    Me.Id = String.Empty

    InitializeComponent()

    Me.ctx = ctx
    ' This must follow InitializeComponent, because it writes to controls that InitializeComponent
    ' creates.
    SetResources()
  End Sub

  Private Sub SetResources()
    ' The Using block disposes the resource set once the four strings are read.
    Using tempResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)
      ' With an empty title the caption falls back to the assembly name minus its last extension;
      ' for example "Stock.App" gives "Stock".
      If My.Application.Info.Title <> "" Then
        Me.Text = My.Application.Info.Title
      Else
        Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
      End If
      ' This label holds the resource text only until InitializeSecurityContext replaces it with
      ' ctx.UserName for an authenticated user.
      Me.TsbUserName.Text = tempResourceSet.GetString("MenuFrmUserNameLbl")
      TsbLogout.Text = tempResourceSet.GetString("MenuFrmLogoutBtn")
      LblOwner.Text = tempResourceSet.GetString("MenuFrmOwnerLbl")
      LblDepot.Text = tempResourceSet.GetString("MenuFrmDepotLbl")
    End Using
  End Sub
  ''' <summary>
  ''' Runs on the first display of the window, so the login dialog opens over a main window that is
  ''' already visible.
  ''' </summary>
  Private Sub MDIParent_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    InitializeSecurityContext()
  End Sub

  ''' <summary>
  ''' Also called from the Catch blocks of both logout routines to bring the controls back in line
  ''' with the state of ctx.
  ''' </summary>
  Public Sub InitializeSecurityContext()
    If ctx.IsAuthenticated Then
      Me.TsbUserName.Text = ctx.UserName
      Me.MenuStrip.Enabled = True
      Me.ToolStrip.Enabled = True
      Me.PanelInfo.Enabled = True
      Me.MenuStrip.Visible = True
      Me.ToolStrip.Visible = True
      Me.PanelInfo.Visible = True
      ' There is no null check, so an authenticated ctx must have Depot and Owner set.
      Me.LblDepotValue.Text = ctx.Depot.DPT_NAME
      Me.LblOwnerValue.Text = ctx.Owner.OWN_NAME
    Else
      Me.MenuStrip.Enabled = False
      Me.ToolStrip.Enabled = False
      Me.PanelInfo.Enabled = False
      Me.MenuStrip.Visible = False
      Me.ToolStrip.Visible = False
      Me.PanelInfo.Visible = False
      ' ShowDialog blocks until the login dialog closes, and nothing after it in this method reads
      ' ctx again.
      _LoginForm.ShowDialog()
    End If
  End Sub

  Private Sub CerrarSesionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TsbLogout.Click
    Logout()
  End Sub

  Public Sub Logout()
    Try
      Me.Cursor = Cursors.WaitCursor
      ' Disabling the controls first stops menu actions from starting while the session is torn
      ' down.
      Me.MenuStrip.Enabled = False
      Me.ToolStrip.Enabled = False
      Me.PanelInfo.Enabled = False
      ctx.Logout()

      ' The loop runs backwards because closing a form removes it from OpenForms. With children at
      ' 0, 1 and 2, a forward loop would close 0, shift the old 1 down to 0, and skip it.
      For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
        ' A child that fails to close is only logged, so the loop goes on to the remaining forms.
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

      _LoginForm.ReInitialize()
      ' The login dialog is modal, so Logout returns only after it closes.
      _LoginForm.ShowDialog()
    Catch ex As Exception
      Debug.WriteLine(ex.Message)
      ' If any step fails, the controls are set again from ctx: menus come back if the user is
      ' still authenticated, and otherwise the login dialog opens.
      InitializeSecurityContext()
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Same teardown as Logout, but it leaves PanelInfo visible and restarts through the splash
  ''' executable instead of showing the login dialog.
  ''' </summary>
  Public Sub LogoutSplashScreen()
    Try
      Me.Cursor = Cursors.WaitCursor
      Me.MenuStrip.Enabled = False
      Me.ToolStrip.Enabled = False
      Me.PanelInfo.Enabled = False
      ctx.Logout()

      For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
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


      _LoginForm.ReInitialize()
      AppModule.UpdateNode()

      ' The path is built from StartupPath, so SplashScreen.exe has to sit in the same folder as
      ' this program.
      Dim si As New ProcessStartInfo(Application.StartupPath & "\SplashScreen.exe")

      ' The splash program gets the product name plus ".exe"; a ProductName of "Stock" passes
      ' "Stock.exe".
      Dim appName As String = Application.ProductName & ".exe"
      si.Arguments = appName

      Process.Start(si)

      ' Ends the process at once with exit code 1.
      Environment.Exit(1)
    Catch ex As Exception
      Debug.WriteLine(ex.Message)
      InitializeSecurityContext()
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' The base method is never called, so the form's background is not painted.
  ''' </summary>
  Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

  End Sub

  ''' <summary>
  ''' Set on the first FormClosing so that later calls return at once.
  ''' </summary>
  Private Exiting As Boolean

  Private Sub MDIParent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    ' Under Mono, Application.Exit raises FormClosing again: only the first one logs out and exits.
    If Exiting Then Return
    Exiting = True
    Try

      ' While a user is logged in, closing goes through Logout, which shows the login dialog
      ' modally. Application.Exit runs only after that dialog closes.
      If ctx.IsAuthenticated Then
        Logout()
      End If

    Catch ex As Exception
      Debug.WriteLine(ex.Message)
    Finally
      Application.Exit()
      ' Under Mono, Application.Exit from a modal window (Dalvodex's menu opens this one so) leaves the main
      ' window's loop running with no window left: the program ends here, as Application.Exit ends it on Windows.
      If Modal Then Environment.Exit(0)
    End Try
  End Sub

  Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
    ' The status strip takes the item's Checked value at the moment of the click.
    Me.StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
  End Sub

  Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
    LayoutMdi(MdiLayout.Cascade)
  End Sub

  Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
    LayoutMdi(MdiLayout.TileVertical)
  End Sub

  Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
    LayoutMdi(MdiLayout.TileHorizontal)
  End Sub

  Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
    LayoutMdi(MdiLayout.ArrangeIcons)
  End Sub

  Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
    ' Close all child forms of the parent.
    For Each ChildForm As Form In Me.MdiChildren
      ChildForm.Close()
    Next
  End Sub


  Private Sub PedidosDeSalidaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PedidosDeSalidaToolStripMenuItem.Click
    ' Every click builds a new instance, so repeated clicks open several windows of the same kind.
    Dim frm As New QueryTobOutboundOrdersForm_Mod(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub ReservasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReservasToolStripMenuItem.Click
    Dim frm As New CreateEditBookingOrderForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PreparacionDePedidosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreparacionDePedidosToolStripMenuItem.Click
    Dim frm As New QueryTobProcessOrdersForm_Mod(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub TareasDeSalidaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TareasDeSalidaToolStripMenuItem.Click
    Dim frm As New QueryTobOutboundTaskForm_Mod(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub AlbaranesDeSalidaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AlbaranesDeSalidaToolStripMenuItem.Click
    Dim frm As New QueryTobPackingSlipForm_Mod(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub InterfazDePedidosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InterfazDePedidosToolStripMenuItem.Click
    ' Shown modally rather than as an MDI child, so the main window is blocked until it closes.
    Dim frm As New InterfaceOutboundOrdersSPMDI(ctx)
    frm.ShowDialog()
  End Sub

  Private Sub GeneraciónDeGuiasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GeneraciónDeGuiasToolStripMenuItem.Click
    Dim frm As New QueryTobWaybillsForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PickingBRSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickingBRSToolStripMenuItem.Click
    Dim frm As New PickingTaskReaderForm_Original_OnLine(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PickingBRSValidatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickingBRSValidatingToolStripMenuItem.Click
    Dim frm As New PickingTaskReaderValidatingForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PickingSaldosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickingSaldosToolStripMenuItem.Click
    ' Opens the same form type as PickingBRSToolStripMenuItem_Click.
    Dim frm As New PickingTaskReaderForm_Original_OnLine(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub OrdenesDePlanificaciónToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrdenesDePlanificaciónToolStripMenuItem.Click
    Dim frm As New QueryOrdersPlanningForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PickingValidatingCasesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickingValidatingCasesToolStripMenuItem.Click
    Dim frm As New PickingTaskReaderValidatingCasesForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub SalidasToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalidasToolStripMenuItem1.Click
    Dim frm As New OutboundReaderPackingSlipValidatingForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub PickingEnCiegoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PickingEnCiegoToolStripMenuItem.Click
    ' Opens the same form type as PickingBRSValidatingToolStripMenuItem_Click.
    Dim frm As New PickingTaskReaderValidatingForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub

  Private Sub CartonizacionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CartonizacionToolStripMenuItem.Click
    ' Cartonization works on one process: each process the user picks opens in its own window.
    Dim Chosen = New FindTobProcessOrdersForm_Mod(ctx).ShowDialog()
    ' This ShowDialog returns the chosen process orders rather than a DialogResult. Nothing means
    ' the user cancelled, and an empty result opens no windows.
    If Chosen Is Nothing Then Return
    For Each l In Chosen
      ' Each window receives only the process order id of its line, together with the shared ctx.
      Dim frm As New CartonizacionCxsForm(ctx, l.OPL_PROCESSORDER_ID)
      frm.MdiParent = Me
      frm.Show()
    Next
  End Sub

  Private Sub CertificaciónDespachoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CertificaciónDespachoToolStripMenuItem.Click
    Dim frm As New OutboundDispatchValidatingForm(ctx)
    frm.MdiParent = Me
    frm.Show()
  End Sub
End Class
