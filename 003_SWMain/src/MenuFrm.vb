' Main MDI window of the application: after login it builds the menu bar from menu-item records
' fetched through ServiceMain, hides entries the user's resource list does not cover, and opens
' forms from external assemblies when an entry is clicked. Initialize fills two hashtables (v,
' child ids by parent id; vx, records by id), DepthSearch walks them from root "0", and Authorized
' then trims the result. Three side panels (users, tasks, indicators) each have a timer that runs
' only while the panel is visible; each tick starts a background thread that Invokes a rebuild of
' that panel's rows on the UI thread. Logout and LogoutSplashScreen write an "O" connection log,
' end the session and close every MDI child, then either show the login dialog again or restart
' through a splash executable. Ctrl+Alt+E writes a ServerManifest.xml describing the files under
' the current directory.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Threading
Imports System.Xml
Imports TorreVo
Imports FensaLia

Public Class MenuFrm

    ''' <summary>
    ''' True until InitilizeControlPanel has run once; the one-time hiding of the three open buttons
    ''' depends on it.
    ''' </summary>
    Dim boolInitializeControlPanel As Boolean = True
    Private threadUsuarios As Thread = Nothing
    ''' <summary>
    ''' Each delegate points at one panel rebuild; the Act* methods pass it to Invoke so the rebuild
    ''' runs on the thread that owns the form, not on the thread the timer started.
    ''' </summary>
    Private ReadOnly delUsuarios As New mydelegate(AddressOf InitializeControlPanelUsuarios)
    Private threadTareas As Thread = Nothing
    Private ReadOnly delTareas As New mydelegate(AddressOf InitializeControlPanelTareas)
    Private threadIndicadores As Thread = Nothing
    Private ReadOnly delInidicadores As New mydelegate(AddressOf InitializeControlPanelIndicadores)
    ''' <summary>
    ''' Scratch values shared by the users and tasks rebuilds. Both reset them before each row, so a
    ''' row with no rating gets 0 and a row with no color gets the empty string, which the Agregar*
    ''' methods turn into LightGray.
    ''' </summary>
    Private numPuntaje As Decimal = Nothing
    Private strColor As String = String.Empty
    Dim ctx As SecurityContext
    ''' <summary>
    ''' Every data call in this form goes through this one instance: menu items, user resources,
    ''' panel lists and connection logs.
    ''' </summary>
    Dim ServiceMain As IServiceMain = New ServiceMain
    ''' <summary>
    ''' Resource names of the logged-in user, filled by Authorized. Menu leaves and the Options
    ''' entry depend on names in it. It stays Nothing until Authorized first runs.
    ''' </summary>
    Dim Resources As List(Of String)
    ''' <summary>
    ''' Terminal id written into the logout connection log; nothing in this class assigns it.
    ''' </summary>
    Public Id As String = String.Empty
    ''' <summary>
    ''' Maps a parent MIT_ID, or "0" for root records, to the list of its child MIT_IDs in the order
    ''' the service returned them.
    ''' </summary>
    Dim v As Hashtable
    ''' <summary>
    ''' Maps each MIT_ID to its TMT_MENU_ITEMS record; DepthSearch reads records through it.
    ''' </summary>
    Dim vx As Hashtable
    ''' <summary>
    ''' Resource name the user must hold for Tools &gt; Options to open its form.
    ''' </summary>
    Dim AppNodeSelector As String = "AppNodeSelector"
    ''' <summary>
    ''' Refresh periods in milliseconds, applied after each panel's first tick: users every 10 s,
    ''' indicators every 60 s, tasks every 55 s.
    ''' </summary>
    Dim numIntervaloUsuarios As Integer = 10000
    Dim numIntervaloIndicadores As Integer = 60000
    Dim numIntervaloTareas As Integer = 55000

    Delegate Sub mydelegate()

    Sub New(ByRef ctx As SecurityContext)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ctx = ctx
        ' SetResources writes to controls that InitializeComponent creates, so it must follow that
        ' call. ctx is kept as the reference passed in, and every later call reads the session
        ' from it.
        SetResources()

    End Sub

    ''' <summary>
    ''' Runs on a background thread; Invoke blocks it until InitializeControlPanelUsuarios has
    ''' finished on the UI thread. If the form's handle no longer exists, Invoke throws and the
    ''' message is shown through ShowError.
    ''' </summary>
    Private Sub ActUsuarios()
        Try
            Invoke(delUsuarios)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub ActTareas()
        Try
            Invoke(delTareas)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub ActIndicadores()
        Try
            Invoke(delInidicadores)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the window title from the assembly Title, or from the assembly name without extension
    ''' when Title is empty, then fills four captions from the language resource set. GetString
    ''' returns Nothing for a key the set lacks.
    ''' </summary>
    Private Sub SetResources()
        Using langResxReader As New System.Resources.ResXResourceSet(My.Resources.langFile)
            'set form title
            If My.Application.Info.Title <> "" Then
                Me.Text = My.Application.Info.Title
            Else
                Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If

            Me.TsbUserName.Text = langResxReader.GetString("MenuFrmUserNameLbl")
            Me.TsbLogout.Text = langResxReader.GetString("MenuFrmLogoutBtn")
            Me.LblOwner.Text = langResxReader.GetString("MenuFrmOwnerLbl")
            Me.LblDepot.Text = langResxReader.GetString("MenuFrmDepotLbl")
        End Using
    End Sub

    Private Sub MenuFrm_ImeModeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ImeModeChanged
    End Sub

    Private Sub MenuFrm_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated

    End Sub

    ''' <summary>
    ''' Builds the unfiltered menu before the first display; user filtering comes later, when Shown
    ''' calls InitializeSecurityContext.
    ''' </summary>
    Private Sub MenuFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initialize()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collapses the three side panels and sets each timer to a 1 ms interval, so whichever panel
    ''' is opened next refreshes almost at once. The first tick then sets its timer back to the long
    ''' interval.
    ''' </summary>
    Public Sub InitilizeControlPanel()
        Try
            If boolInitializeControlPanel Then
                btnUsuarios.Visible = False
                btnTareas.Visible = False
                btnIndicadores.Visible = False
                boolInitializeControlPanel = False
            End If
            TimerUsuarios.Interval = 1
            TimerIndicadores.Interval = 1
            TimerTareas.Interval = 1
            ' The close handlers hide each panel, and the VisibleChanged handlers stop the
            ' matching timer, so no refresh runs until a panel is reopened.
            btnCerrarIndicadores_Click(Nothing, Nothing)
            btnCerrarTareas_Click(Nothing, Nothing)
            btnCerrarUsuarios_Click(Nothing, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub MDIParent_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs after Load, so Initialize has already built the menu once; an authenticated session
        ' builds it again and filters it.
        InitializeSecurityContext()
    End Sub

    ''' <summary>
    ''' With a session, fills the user, depot and owner labels and shows the filtered menu. Without
    ''' one, hides and disables the menus and the info panel, then shows the login dialog modally,
    ''' so the call returns only after that dialog closes.
    ''' </summary>
    Public Sub InitializeSecurityContext()
        If ctx.IsAuthenticated Then
            Me.TsbUserName.Text = ctx.UserName
            Me.MenuStrip.Enabled = True
            Me.ToolStrip.Enabled = True
            Me.PanelInfo.Enabled = True
            Me.MenuStrip.Visible = True
            Me.ToolStrip.Visible = True
            Me.LblDepotValue.Text = ctx.Depot.DPT_NAME
            Me.LblOwnerValue.Text = ctx.Owner.OWN_NAME
            ' Each login builds the menu again before hiding what the user may not open, so entries
            ' added since the last login show.
            Initialize()
            ' Authorized first replaces Resources with the current user's list and then filters
            ' against it.
            Authorized()
        Else
            Me.MenuStrip.Enabled = False
            Me.ToolStrip.Enabled = False
            Me.PanelInfo.Enabled = False
            Me.MenuStrip.Visible = False
            Me.ToolStrip.Visible = False
            Me.PanelInfo.Visible = False
            _LoginForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A top-level menu stays visible only when _Authorized finds at least one visible entry
    ''' beneath it, so a top-level menu with no children gets 0 and is hidden. Strip items that are
    ''' not ToolStripMenuItem keep their current state.
    ''' </summary>
    Private Sub Authorized()
        Resources = ServiceMain.TscResourcesByUserList(ctx.UserName.ToString)

        For Each ctl As Object In MenuStrip.Items
            If Not TypeOf (ctl) Is ToolStripMenuItem Then Continue For
            Dim m As ToolStripMenuItem = CType(ctl, ToolStripMenuItem)
            Dim c As Integer = _Authorized(m.DropDownItems)
            m.Visible = c > 0
        Next
    End Sub

    ''' <summary>
    ''' Hides each menu item in items, then shows each leaf whose Tag is Nothing, whose
    ''' MIT_OBJECT_NAME is in Resources, or whose MIT_OBJECT_NAME is empty, and each submenu with at
    ''' least one shown descendant. Returns the number of direct children shown. A separator shows
    ''' only when some item was shown since the previous separator or the start: [A allowed, S1, B
    ''' denied, S2, C allowed] leaves A, S1, C, because no shown item precedes S2.
    ''' </summary>
    Private Function _Authorized(ByRef items As ToolStripItemCollection) As Integer
        If items.Count = 0 Then Return 0
        Dim c, cs As Integer
        c = 0
        cs = 0
        For Each ctl As Object In items
            ' cs counts the items shown since the last separator; each separator reads it and then
            ' resets it.
            If TypeOf (ctl) Is ToolStripSeparator Then
                Dim s As ToolStripSeparator = CType(ctl, ToolStripSeparator)
                s.Visible = cs > 0
                cs = 0
            End If
            If Not TypeOf (ctl) Is ToolStripMenuItem Then Continue For
            Dim m As ToolStripMenuItem = CType(ctl, ToolStripMenuItem)
            m.Visible = False
            ' if it has submenu
            If m.DropDownItems.Count > 0 Then
                Dim x As Integer = _Authorized(m.DropDownItems)
                If x > 0 Then
                    m.Visible = True
                    c += 1
                    cs += 1
                End If
            Else
                ' does not have subitems
                If m.Tag Is Nothing Then
                    m.Visible = True
                    c += 1
                    cs += 1
                Else ' validate if is in the resources
                    Dim mmi As TMT_MENU_ITEMS = CType(m.Tag, TMT_MENU_ITEMS)
                    ' In Visual Basic a Nothing string compares equal to "", so a record with no
                    ' object name also passes. Or evaluates both operands.
                    If Resources.Contains(mmi.MIT_OBJECT_NAME) = True _
                        Or mmi.MIT_OBJECT_NAME = "" Then
                        m.Visible = True
                        c += 1
                        cs += 1
                    End If
                End If
            End If
        Next
        Return c
    End Function

    ''' <summary>
    ''' Rebuilds v and vx from the full menu-item list, then replaces the whole strip: DepthSearch
    ''' adds the record tree from root "0", and AddStaticMenuStrip appends the fixed menus after it.
    ''' Records 10 (no root) and 11 (root 10) give v("0") = {10} and v("10") = {11}, so 11 becomes a
    ''' drop-down entry of 10.
    ''' </summary>
    Private Sub Initialize()
        v = New Hashtable
        vx = New Hashtable

        For Each m As TMT_MENU_ITEMS In ServiceMain.TmtMenuItemsGetList()
            Dim k As String = m.MIT_ID
            ' The Integer 0 converts to the string "0", the key for root records; a record with
            ' MIT_ROOT_ID set is filed under that id instead.
            Dim kf As String = 0
            If Not m.MIT_ROOT_ID Is Nothing Then kf = m.MIT_ROOT_ID
            ' Hashtable.Add throws ArgumentException when two records share an MIT_ID. That ends
            ' the rebuild before MenuStrip.Items.Clear, so the previous menu remains.
            vx.Add(k, m)
            If v.ContainsKey(kf) = False Then
                v.Add(kf, New List(Of String))
            End If
            v(kf).Add(k)
        Next

        ' menu
        MenuStrip.Items.Clear()
        DepthSearch("0", MenuStrip.Items)
        AddStaticMenuStrip()
    End Sub

    ''' <summary>
    ''' Reloads the task rows for the session's owner and depot. If the service call throws, the
    ''' existing rows stay. If it returns an empty list, the panel is emptied.
    ''' </summary>
    Private Sub InitializeControlPanelTareas()
        Try
            Dim Tareas As List(Of VMT_TASKS_RATING_VO1) = Nothing
            Try
                Tareas = ServiceMain.GetListTasksRating(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            Catch ex As Exception
                Tareas = Nothing
            End Try
            If Not Tareas Is Nothing Then
                Me.SuspendLayout()
                pnlDetalleTareas.SuspendLayout()
                ' ToList takes a snapshot because disposing a child control removes it from the
                ' Controls collection being walked.
                For Each Fila As Control In pnlDetalleTareas.Controls.OfType(Of Control).ToList()
                    Fila.Dispose()
                Next
                For Each Tarea In Tareas
                    numPuntaje = Nothing
                    If Not Tarea.TTE_RATING Is Nothing Then
                        numPuntaje = Tarea.TTE_RATING
                    End If
                    strColor = ""
                    If Not Tarea.RTYP_COLOR_ARGB Is Nothing Then
                        strColor = Tarea.RTYP_COLOR_ARGB
                    End If
                    ' numPuntaje is Decimal but AgregarTareas takes Cantidad as Integer, so the
                    ' rating is converted with banker's rounding: 4.5 becomes 4 and 5.5 becomes 6.
                    AgregarTareas(strColor, numPuntaje, Tarea.TTT_NAME, Tarea.QTY_TASKS)
                Next
                pnlDetalleTareas.ResumeLayout()
                Me.ResumeLayout()
            End If
            threadTareas = Nothing
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the indicator tiles. As in the other rebuilds, a service call that throws leaves
    ''' the old tiles in place.
    ''' </summary>
    Private Sub InitializeControlPanelIndicadores()
        Try
            Dim Indicadores As List(Of VMT_KPI_DEPOTS_VO1) = Nothing
            Try
                Indicadores = ServiceMain.GetListKpiDepots(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            Catch ex As Exception
                Indicadores = Nothing
            End Try
            If Not Indicadores Is Nothing Then
                Me.SuspendLayout()

                pnlDetalleIndicadores.SuspendLayout()
                For Each Fila As Control In pnlDetalleIndicadores.Controls.OfType(Of Control).ToList()
                    ' The tile does not dispose the bitmap AgregarIndicadores gave it.
                    CType(Fila, TorreVo.CCLControlPanelIndicador).CCLImagen.Dispose()
                    Fila.Dispose()
                Next
                Dim strKPIValue As String = String.Empty
                For Each indicador In Indicadores
                    ' The value text is current/target: 7 and 10 give "7/10". When both values
                    ' print as empty strings the text is only "/", and AgregarIndicadores draws
                    ' that in the tile's own background color.
                    strKPIValue = indicador.KPID_CURRENT_VALUE.ToString & "/" & indicador.KPID_TARGET_VALUE.ToString
                    AgregarIndicadores(indicador.RTYP_COLOR_ARGB, strKPIValue, indicador.KPI_NAME, indicador.KPI_IMAGE,
                                       indicador.KPI_SQL_BASE)
                Next
                pnlDetalleIndicadores.ResumeLayout()
                Me.ResumeLayout()

            End If
            threadIndicadores = Nothing
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the user rows. A service failure keeps the old rows, and an empty list clears the
    ''' panel.
    ''' </summary>
    Private Sub InitializeControlPanelUsuarios()
        Try
            Dim Usuarios As List(Of VSC_USERS_RATING_VO1) = Nothing
            Try
                Usuarios = ServiceMain.GetListUsersRating(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            Catch ex As Exception
                Usuarios = Nothing
            End Try

            If Not Usuarios Is Nothing Then
                Me.SuspendLayout()

                pnlDetalleUsuarios.SuspendLayout()
                For Each Fila As Control In pnlDetalleUsuarios.Controls.OfType(Of Control).ToList()
                    Fila.Dispose()
                Next
                For Each Usuario In Usuarios
                    numPuntaje = Nothing
                    If Not Usuario.TTE_RATING Is Nothing Then
                        numPuntaje = Usuario.TTE_RATING
                    End If
                    strColor = ""
                    If Not Usuario.RTYP_COLOR_ARGB Is Nothing Then
                        strColor = Usuario.RTYP_COLOR_ARGB
                    End If
                    ' The connection state is 1 when the user's LOG_LOG_TYPE is "I" and 0
                    ' otherwise; Logout writes "O" into the same field. USR_DESCRIPTION becomes
                    ' the row caption.
                    AgregarUsuarios(strColor, numPuntaje, IIf(Usuario.LOG_LOG_TYPE = "I", 1, 0),
                                    Usuario.USR_DESCRIPTION, Usuario.USR_NAME, Usuario.QTY_TASKS)
                Next
                pnlDetalleUsuarios.ResumeLayout()
                Me.ResumeLayout()
            End If
            threadUsuarios = Nothing
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Encodes imageIn in pformato into memory and returns the bytes. If Save throws, the message
    ''' is shown and the method returns whatever the stream holds, which is an empty array when
    ''' nothing was written.
    ''' </summary>
    Function imageToByteArray(imageIn As Image, pformato As ImageFormat) As Byte()
        Dim ms As New MemoryStream()
        Try
            imageIn.Save(ms, pformato)
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error " & ex.Message)
        End Try

        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' Adds the children of Node to Items in v's order and recurses into each new
    ''' ToolStripMenuItem's drop-down, so the menu mirrors the MIT_ROOT_ID tree. Only the type names
    ''' ToolStripMenuItem and ToolStripSeparator produce entries; a record of any other type is
    ''' skipped along with its subtree. Each record is kept in Tag for _Authorized and the click
    ''' handler.
    ''' </summary>
    Public Sub DepthSearch(Node As String, Items As ToolStripItemCollection)

        If v.ContainsKey(Node) Then
            For Each k As String In v(Node)
                Dim m As TMT_MENU_ITEMS = CType(vx(k), TMT_MENU_ITEMS)
                Dim t As String = m.TMT_MENUITEM_TYPES.MIT_NAME
                If t = "ToolStripMenuItem" Then
                    Dim mmi As ToolStripMenuItem = New ToolStripMenuItem()
                    mmi.Name = m.MIT_ID
                    mmi.Text = m.MIT_NAME
                    mmi.Tag = m
                    ' A click handler is attached only when the entry has both an assembly name
                    ' and an object name and its object type is "WF"; other entries do nothing
                    ' when clicked.
                    If Not (m.MIT_ASSEMBLY_NAME Is Nothing) And Not (m.MIT_OBJECT_NAME Is Nothing) Then
                        'dynamically build the form item
                        Dim objecttype As String = m.MIT_OBJECT_TYPE
                        If objecttype = "WF" Then
                            AddHandler mmi.Click, AddressOf ToolStripMenuItem_Click
                        End If
                    End If
                    Items.Add(mmi)
                    DepthSearch(k, mmi.DropDownItems)
                ElseIf t = "ToolStripSeparator" Then
                    Dim mmis As New ToolStripSeparator
                    mmis.Name = m.MIT_ID
                    Items.Add(mmis)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recreates the fixed Tools, Windows and Help menus on each Initialize, after Items.Clear has
    ''' removed the previous ones. These fields carry Handles clauses and so are WithEvents:
    ''' assigning a new instance moves the Click handlers further down onto the new item.
    ''' </summary>
    Private Sub AddStaticMenuStrip()
        ' Tools Menu
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ExtencionesYActualizacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        ' 
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtencionesYActualizacionesToolStripMenuItem, Me.ToolStripMenuItem1, Me.OptionsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(83, 20)
        Me.ToolsMenu.Text = "&Herramientas"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionsToolStripMenuItem.Text = "&Opciones"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(64, 20)
        Me.WindowsMenu.Text = "&Ventanas"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascada"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Mosaico &vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Mosaico &horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&errar todo"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Organizar iconos"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(50, 20)
        Me.HelpMenu.Text = "Ay&uda"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contenido"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(164, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AboutToolStripMenuItem.Text = "&Acerca de..."
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel.Text = "Estado"
        '
        'ExtencionesYActualizacionesToolStripMenuItem
        '
        Me.ExtencionesYActualizacionesToolStripMenuItem.Name = "ExtencionesYActualizacionesToolStripMenuItem"
        Me.ExtencionesYActualizacionesToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExtencionesYActualizacionesToolStripMenuItem.Text = "Extenciones y actualizaciones"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        '
        'MenuFrm
        '
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Loads the assembly at MIT_ASSEMBLY_NAME, with a relative path resolving against the current
    ''' directory, and opens the first Form subclass whose simple type name equals MIT_OBJECT_NAME,
    ''' comparing case-sensitively and ignoring the namespace. The form is built with ctx as its
    ''' only argument, so Activator throws if the type has no constructor that accepts it. When the
    ''' file is missing or no type matches, a message says the option is unavailable.
    ''' </summary>
    Private Sub ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim o As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim mi As TMT_MENU_ITEMS = CType(o.Tag, TMT_MENU_ITEMS)
        If Not (mi.MIT_ASSEMBLY_NAME Is Nothing) And Not (mi.MIT_OBJECT_NAME Is Nothing) Then
            If System.IO.File.Exists(mi.MIT_ASSEMBLY_NAME) Then
                Dim a1 As System.Reflection.Assembly =
                     System.Reflection.Assembly.LoadFrom(mi.MIT_ASSEMBLY_NAME)
                Dim t1 As System.Type
                Dim f1 As System.Windows.Forms.Form
                For Each t1 In a1.GetTypes
                    If Not t1.IsSubclassOf(GetType(Form)) Then Continue For
                    If mi.MIT_OBJECT_NAME <> t1.Name Then Continue For
                    f1 = Activator.CreateInstance(t1, ctx)
                    ' MIT_SHOWDIALOG "Y" opens the form modally; any other value, including
                    ' Nothing, makes it an MDI child of this window.
                    If mi.MIT_SHOWDIALOG = "Y" Then
                        f1.ShowDialog()
                    Else
                        f1.MdiParent = Me
                        f1.Show()
                    End If
                    Exit Sub
                Next
            End If
            MsgBox("Opcion no disponible!")
        End If
    End Sub

    Private Sub CerrarSesionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TsbLogout.Click
        Logout()
    End Sub

    ''' <summary>
    ''' Signs out in this order: hide the side panels and disable the UI, record an "O" connection
    ''' log, end the session, close each MDI child, then reset and show the login dialog. A failure
    ''' writing the log goes only to debug output, so the session still ends.
    ''' </summary>
    Public Sub Logout()
        Try
            Try
                Me.Cursor = Cursors.WaitCursor
                ControlPanelVisible(False)
                MenuStrip.Enabled = False
                ToolStrip.Enabled = False
                PanelInfo.Enabled = False
                Try
                    Dim LogValue As New TRP_CONNECTION_LOGS()
                    LogValue.LOG_USER_NAME = ctx.UserName
                    LogValue.LOG_TERMINAL_UID = Id
                    LogValue.LOG_OWNER_ID = ctx.Owner.OWN_ID
                    LogValue.LOG_DEPOT_ID = ctx.Depot.DPT_ID
                    LogValue.LOG_LOG_TYPE = "O"
                    ServiceMain.TrpConnectionLogsCreate(LogValue, ctx.UserName)
                Catch ex As Exception
                    Debug.WriteLine(ex.Message)
                End Try

                ctx.Logout()

                ' Walks OpenForms from the end because closing a form removes it from the
                ' collection. With [MenuFrm, A, B] the loop closes B at index 2 and A at index 1,
                ' and leaves MenuFrm at index 0, which is not an MDI child.
                Dim I As Integer = System.Windows.Forms.Application.OpenForms.Count - 1
                While I >= 0 ' Close (from last starting backwards) all MDI child forms
                    Try
                        If System.Windows.Forms.Application.OpenForms.Item(I).IsMdiChild Then _
                            System.Windows.Forms.Application.OpenForms.Item(I).Close()
                    Catch ex As Exception
                        Debug.WriteLine(ex.Message)
                    End Try
                    I -= 1
                End While

                MenuStrip.Visible = False
                ToolStrip.Visible = False
                _LoginForm.ReInitialize()
                ' Exiting is True once the form is closing; the login dialog is then skipped so
                ' the application can end.
                If Not Exiting Then _LoginForm.ShowDialog()
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Repeats Logout's steps, but instead of showing the login dialog it calls UpdateNode, starts
    ''' SplashScreen.exe from the startup folder and ends this process at once with exit code 1.
    ''' </summary>
    Public Sub LogoutSplashScreen()
        Try
            Try
                Me.Cursor = Cursors.WaitCursor
                ControlPanelVisible(False)
                MenuStrip.Enabled = False
                ToolStrip.Enabled = False
                PanelInfo.Enabled = False

                Try
                    Dim LogValue As New TRP_CONNECTION_LOGS()
                    LogValue.LOG_USER_NAME = ctx.UserName
                    LogValue.LOG_TERMINAL_UID = Id
                    LogValue.LOG_OWNER_ID = ctx.Owner.OWN_ID
                    LogValue.LOG_DEPOT_ID = ctx.Depot.DPT_ID
                    LogValue.LOG_LOG_TYPE = "O"
                    ServiceMain.TrpConnectionLogsCreate(LogValue, ctx.UserName)
                Catch ex As Exception
                    Debug.WriteLine(ex.Message)
                End Try

                ctx.Logout()

                Dim I As Integer = System.Windows.Forms.Application.OpenForms.Count - 1
                While I >= 0 ' Close (from last starting backwards) all MDI child forms
                    Try
                        If System.Windows.Forms.Application.OpenForms.Item(I).IsMdiChild Then _
                            System.Windows.Forms.Application.OpenForms.Item(I).Close()
                    Catch ex As Exception
                        Debug.WriteLine(ex.Message)
                    End Try
                    I -= 1
                End While

                MenuStrip.Visible = False
                ToolStrip.Visible = False
                _LoginForm.ReInitialize()
                UpdateNode()
                Dim psi As New ProcessStartInfo(Application.StartupPath & "\SplashScreen.exe")
                ' The argument is the product name plus ".exe", so product "App" passes "App.exe";
                ' the executable path is joined with a backslash.
                Dim argument As String = Application.ProductName & ".exe"
                psi.Arguments = argument
                Process.Start(psi)
                Environment.Exit(1)
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        'set it empty so that the background doesn't get painted here
    End Sub


    ' This formula will close all opened forms under this MDI parent container (in essence, the application)  
    ' whenever the MDI Parent from closed.
    Private Exiting As Boolean

    Private Sub MDIParent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        ' Under Mono, Application.Exit raises FormClosing again: only the first one logs out and exits.
        If Exiting Then Return
        Exiting = True
        Try
            ' Logout is only attempted for an authenticated session, without the login dialog, since
            ' the program ends. The Finally block exits the application even if logout fails.
            If ctx.IsAuthenticated Then
                Logout()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' CreateParams ORs this flag into the window class style and keeps the base styles.
    ''' CreateParams is read when the window handle is created, so the flag applies from the first
    ''' display.
    ''' </summary>
    Private Const CP_NOCLOSE_BUTTON As Integer = &H200

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim myCp As CreateParams = MyBase.CreateParams
            myCp.ClassStyle = myCp.ClassStyle Or CP_NOCLOSE_BUTTON
            Return myCp
        End Get
    End Property

    ' -------------------------------------- MENU GENERAL EXECUTE METHODS -----------------------------------

    Public Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CascadeToolStripMenuItem.Click
        ' LayoutMdi arranges only the MDI children of this window.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CloseAllToolStripMenuItem.Click

        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ' MdiChildren returns a copied array, so closing children inside the loop does not
            ' disturb the iteration.
            ChildForm.Close()
        Next
    End Sub

    Private Sub ExtencionesYActualizacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtencionesYActualizacionesToolStripMenuItem.Click
        ' Opens the updates dialog modally; it is not given the session context.
        Dim updatesfrm As UpdatesFrm = New UpdatesFrm()
        updatesfrm.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles AboutToolStripMenuItem.Click
        Dim AboutBox As New AboutBoxFrm()
        AboutBox.ShowDialog()
    End Sub

    Private Sub MDIParent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles MyBase.KeyUp

        ' Ctrl+Alt+E, after a Yes/No prompt whose default is No, writes ServerManifest.xml into
        ' the current directory. The file has an INSTALLDIR root, one element per subfolder at any
        ' depth, and a FileInfo element for each listed file.
        If (e.Control = True) And (e.Alt = True) And (e.KeyCode = Keys.E) Then
            If MessageBox.Show(String.Format(Util.GetResxMessage("MenuFrmCreateManifest"),
                                        Application.ProductName), Util.GetResxMessage("AppMessageConfirm"),
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    Dim Directorio As String = System.IO.Directory.GetCurrentDirectory()
                    Dim xmlDoc As System.Xml.XmlDocument
                    Dim oElmntRoot As System.Xml.XmlElement
                    xmlDoc = New System.Xml.XmlDocument
                    Application.DoEvents()
                    xmlDoc.AppendChild(xmlDoc.CreateProcessingInstruction("xml", "version='1.0' encoding='UTF-8'"))
                    oElmntRoot = xmlDoc.CreateElement("INSTALLDIR")
                    xmlDoc.AppendChild(oElmntRoot)

                    createRootNode(xmlDoc, oElmntRoot, Directorio)
                    ' Saved after the scan, so a ServerManifest.xml left by an earlier run is
                    ' itself listed in the new one, since .xml files are included.
                    xmlDoc.Save(Directorio & "\ServerManifest.xml")
                    MessageBox.Show(Util.GetResxMessage("MenuFrmCreateManifestSuccessfully"),
                                    Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                    MessageBoxDefaultButton.Button1)
                Catch ex As Exception
                    MessageBox.Show(ex.ToString())
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the files of Path, then adds one element named after each subfolder and recurses into
    ''' it, so in each element the files come before the subfolders. Folder names become XML element
    ''' names: a name XML rejects, such as one starting with a digit or containing a space, makes
    ''' CreateElement throw. The catch shows the error, and the remaining subfolders of that folder
    ''' are skipped.
    ''' </summary>
    Private Sub createRootNode(ByRef xmlDoc As XmlDocument, ByRef oElmntRoot As XmlElement, Path As String)
        Try
            loopNodes(xmlDoc, oElmntRoot, Path)
            Dim diParent As New IO.DirectoryInfo(Path)
            Dim diChild As IO.DirectoryInfo
            Dim oChildRoot As XmlElement
            For Each diChild In diParent.GetDirectories
                oChildRoot = xmlDoc.CreateElement(diChild.Name)
                oElmntRoot.AppendChild(oChildRoot)

                createRootNode(xmlDoc, oChildRoot, diChild.FullName)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds a FileInfo element for each file in strPath whose name ends in a listed extension.
    ''' EndsWith compares case-sensitively here, so "X.DLL" is not listed.
    ''' </summary>
    Private Sub loopNodes(ByRef xmlDoc As XmlDocument, ByRef oElmntRoot As XmlElement, strPath As String)
        Dim diParent As New IO.DirectoryInfo(strPath & "\")
        Dim fiChild As IO.FileInfo
        Dim oFormat As String = "dd/MM/yyyy HH:mm:ss"
        Dim oCultureInfo As New System.Globalization.CultureInfo("es-co")
        Dim oFileVersion As System.Diagnostics.FileVersionInfo
        Dim oChildElement As XmlElement
        For Each fiChild In diParent.GetFiles
            Application.DoEvents()
            ' And binds tighter than Or, so the AutoUpdate.exe test applies only to the .exe
            ' check. That name matches no other suffix, so AutoUpdate.exe is left out.
            If fiChild.Name.EndsWith(".dll") Or
               fiChild.Name.EndsWith(".resx") Or
               fiChild.Name.EndsWith(".config") Or
               fiChild.Name.EndsWith(".xml") Or
               fiChild.Name.EndsWith(".ctl") Or
               fiChild.Name.EndsWith(".exe") And Not fiChild.Name = "AutoUpdate.exe" Then
                oFileVersion = System.Diagnostics.FileVersionInfo.GetVersionInfo(fiChild.FullName)

                oChildElement = xmlDoc.CreateElement("FileInfo")
                oChildElement.SetAttribute("name", fiChild.Name)
                oChildElement.SetAttribute("version", If(String.IsNullOrEmpty(oFileVersion.FileVersion), "", oFileVersion.FileMajorPart & "." & oFileVersion.FileMinorPart & "." & oFileVersion.FileBuildPart & "." & oFileVersion.FilePrivatePart))
                ' lastmodified is the UTC write time as day/month/year with 24-hour time. The
                ' fixed es-co culture keeps the / and : separators the same whatever the machine's
                ' culture.
                oChildElement.SetAttribute("lastmodified", fiChild.LastWriteTimeUtc.ToString(oFormat, oCultureInfo))
                oElmntRoot.AppendChild(oChildElement)
            End If
        Next

    End Sub

    Private Sub MenuStrip_ItemAdded(sender As Object, e As ToolStripItemEventArgs) Handles MenuStrip.ItemAdded

    End Sub
    Private Sub MenuStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip.ItemClicked
        If e.ClickedItem.Text = "&Cerrar" Or e.ClickedItem.Text = "&Close" Then
        End If
    End Sub

    ''' <summary>
    ''' Closing the users panel lets the tasks panel fill the space. AbrirIndicadoresDetalle then
    ''' hides the shared container if tasks is closed too. The right strip shows again because at
    ''' least one panel is now closed. ToolStripLabel1 runs the same close.
    ''' </summary>
    Private Sub btnCerrarUsuarios_Click(sender As Object, e As EventArgs) Handles btnCerrarUsuarios.Click, ToolStripLabel1.Click
        pnlToolStripDerecho.Visible = True
        btnUsuarios.Visible = True
        tsUsuarios.Visible = False
        pnlUsuarios.Visible = False
        pnlTareas.Dock = DockStyle.Fill
        AbrirIndicadoresDetalle()
    End Sub

    Private Sub btnIndicadores_Click(sender As Object, e As EventArgs) Handles btnIndicadores.Click
        ' Opening indicators hides the top strip and closing it restores the strip, the same rule
        ' ControlPanelVisible applies.
        btnIndicadores.Visible = False
        tsIndicadores.Visible = True
        pnlIndicadores.Visible = True
        pnlToolStripSuperior.Visible = False
    End Sub

    Private Sub btnCerrarIndicadores_Click(sender As Object, e As EventArgs) Handles btnCerrarIndicadores.Click, ToolStripLabel3.Click
        btnIndicadores.Visible = True
        tsIndicadores.Visible = False
        pnlIndicadores.Visible = False
        pnlToolStripSuperior.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the users/tasks container once neither panel is visible. Only the open handlers make
    ''' it visible again.
    ''' </summary>
    Private Sub AbrirIndicadoresDetalle()
        Try
            If Not pnlUsuarios.Visible And Not pnlTareas.Visible Then
                pnlUsuariosTareas.Visible = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Closing tasks lets the users panel fill the space, hides the container if users is closed
    ''' too, and shows the right strip.
    ''' </summary>
    Private Sub btnCerrarTareas_Click(sender As Object, e As EventArgs) Handles btnCerrarTareas.Click, ToolStripLabel2.Click
        btnTareas.Visible = True
        tsTareas.Visible = False
        pnlTareas.Visible = False
        pnlUsuarios.Dock = DockStyle.Fill
        AbrirIndicadoresDetalle()
        pnlToolStripDerecho.Visible = True
    End Sub

    ''' <summary>
    ''' If tasks is already open, the panels stack with users on top and tasks filling the rest, and
    ''' the right strip hides because both are open. Otherwise users fills the container alone.
    ''' </summary>
    Private Sub btnUsuarios_Click(sender As Object, e As EventArgs) Handles btnUsuarios.Click
        btnUsuarios.Visible = False
        tsUsuarios.Visible = True
        pnlUsuarios.Visible = True
        If pnlTareas.Visible Then
            pnlUsuarios.Dock = DockStyle.Top
            pnlTareas.Dock = DockStyle.Fill
            pnlToolStripDerecho.Visible = False
        Else
            pnlUsuarios.Dock = DockStyle.Fill
            pnlTareas.Dock = DockStyle.Top
        End If
        pnlUsuariosTareas.Visible = True
    End Sub

    ''' <summary>
    ''' Tasks always fills below users, which is docked at the top even while hidden. The right
    ''' strip hides only when both panels are open.
    ''' </summary>
    Private Sub btnTareas_Click(sender As Object, e As EventArgs) Handles btnTareas.Click
        btnTareas.Visible = False
        tsTareas.Visible = True
        pnlTareas.Visible = True
        pnlUsuarios.Dock = DockStyle.Top
        pnlTareas.Dock = DockStyle.Fill
        If Not pnlUsuarios.Visible Then
            pnlTareas.Dock = DockStyle.Fill
        End If
        pnlUsuariosTareas.Visible = True
        If pnlUsuarios.Visible Then
            pnlToolStripDerecho.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Adds one user row docked at the top of the users list. An empty color gives LightGray; any
    ''' other value goes through ColorTranslator.FromHtml, which reads forms like "#FF8800" or a
    ''' color name and throws on text it cannot parse. The rethrown error reaches the calling
    ''' rebuild, which shows it and adds no further rows.
    ''' </summary>
    Public Sub AgregarUsuarios(ByVal ColorPuntaje As String, ByVal Puntaje As Decimal, ByVal EstadoConexion As Integer,
                               ByVal NombreUsuarioDescrion As String, ByVal NombreUsuario As String,
                               ByVal CantidadTareas As Integer)
        Try
            Dim pnlUsuario As New TorreVo.CCLControlPanelUsuarios
            pnlUsuario.Dock = DockStyle.Top
            If ColorPuntaje = "" Then
                pnlUsuario.CCLColorPuntaje = Color.LightGray
            Else
                pnlUsuario.CCLColorPuntaje = ColorTranslator.FromHtml(ColorPuntaje)
            End If
            pnlUsuario.CCLEstadoConexion = EstadoConexion
            pnlUsuario.CCLNombreUsuario = NombreUsuarioDescrion
            pnlUsuario.CCLPuntaje = Puntaje
            pnlUsuario.CCLNombreDetalle = "Total Tareas:"
            pnlUsuario.CCLDescripcionDetalle = CantidadTareas.ToString
            AddHandler pnlUsuario.MouseEnter, AddressOf PanelUsuariosMouseHover
            pnlDetalleUsuarios.Controls.Add(pnlUsuario)
            ' DoEvents runs pending window messages, paints included, before the scroll position
            ' is reset to the top; other queued events can also run at this point.
            Application.DoEvents()
            pnlDetalleUsuarios.VerticalScroll.Value = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the row under the mouse in WhiteSmoke and turns each row with a different
    ''' CCLNombreUsuario white. Rows are matched by that caption, which AgregarUsuarios fills from
    ''' the user description, so rows with equal captions share the highlight.
    ''' </summary>
    Private Sub PanelUsuariosMouseHover(ByVal sender As TorreVo.CCLControlPanelUsuarios, ByVal e As EventArgs)
        pnlDetalleUsuarios.Focus()
        sender.BackColor = Color.WhiteSmoke
        For C As Integer = 0 To pnlDetalleUsuarios.Controls.Count - 1
            If DirectCast(pnlDetalleUsuarios.Controls(C), TorreVo.CCLControlPanelUsuarios).CCLNombreUsuario <>
               sender.CCLNombreUsuario Then
                pnlDetalleUsuarios.Controls(C).BackColor = Color.White
            End If
        Next
        sender.BackColor = Color.WhiteSmoke
        pnlDetalleUsuarios.Refresh()
    End Sub

    ''' <summary>
    ''' Applies the same highlighting to the task list. Task rows use the same control type, with
    ''' the task name as their caption.
    ''' </summary>
    Private Sub PanelTareasMouseHover(ByVal sender As TorreVo.CCLControlPanelUsuarios, ByVal e As EventArgs)
        pnlDetalleTareas.Focus()
        sender.BackColor = Color.WhiteSmoke
        For C As Integer = 0 To pnlDetalleTareas.Controls.Count - 1
            If DirectCast(pnlDetalleTareas.Controls(C), TorreVo.CCLControlPanelUsuarios).CCLNombreUsuario <>
               sender.CCLNombreUsuario Then
                pnlDetalleTareas.Controls(C).BackColor = Color.White
            End If
        Next
        sender.BackColor = Color.WhiteSmoke
        pnlDetalleTareas.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a task row from the same control as a user row: the task name goes in the caption,
    ''' Cantidad (the rounded rating) in the score, a fixed connection state of 0, and the task
    ''' count as the detail.
    ''' </summary>
    Public Sub AgregarTareas(ByVal ColorTarea As String, ByVal Cantidad As Integer,
                             ByVal Tarea As String, ByVal CantidadTareas As Integer)
        Try
            Dim pnlTarea As New TorreVo.CCLControlPanelUsuarios
            pnlTarea.Dock = DockStyle.Top
            If ColorTarea = "" Then
                pnlTarea.CCLColorPuntaje = Color.LightGray
            Else
                pnlTarea.CCLColorPuntaje = ColorTranslator.FromHtml(ColorTarea)
            End If
            pnlTarea.CCLNombreUsuario = Tarea
            pnlTarea.CCLPuntaje = Cantidad
            pnlTarea.CCLEstadoConexion = 0
            pnlTarea.CCLNombreDetalle = "Total Tareas:"
            pnlTarea.CCLDescripcionDetalle = CantidadTareas
            AddHandler pnlTarea.MouseEnter, AddressOf PanelTareasMouseHover
            pnlDetalleTareas.Controls.Add(pnlTarea)

            Application.DoEvents()
            pnlDetalleTareas.VerticalScroll.Value = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds an indicator tile docked left, so tiles run horizontally. The bitmap is built over a
    ''' MemoryStream of Imagen, and GDI+ reads from that stream for the bitmap's whole life, so the
    ''' stream must stay open. If Imagen is Nothing, MemoryStream throws and the rebuild stops.
    ''' </summary>
    Private Sub AgregarIndicadores(ByVal ColorIndicador As String, ByVal Cantidad As String, ByVal Nombre As String,
                                   ByVal Imagen As Byte(), ByVal Consulta As String)
        Try
            Dim pnlIndicador As New TorreVo.CCLControlPanelIndicador
            pnlIndicador.Dock = DockStyle.Left
            If ColorIndicador = "" Then
                pnlIndicador.CCLColorFondo = Color.LightGray
            Else
                pnlIndicador.CCLColorFondo = ColorTranslator.FromHtml(ColorIndicador)
            End If

            pnlIndicador.CCLDescripcion = Nombre
            If Cantidad = "/" Then
                pnlIndicador.CCLLabelIndicador.ForeColor = pnlIndicador.CCLColorFondo
            Else
                pnlIndicador.CCLLabelIndicador.ForeColor = Color.White
            End If

            pnlIndicador.CCLPuntaje = Cantidad
            pnlIndicador.CCLImagen = New Bitmap(New MemoryStream(Imagen))
            pnlIndicador.CCLConsulta = Consulta
            ' Clicking a tile opens IndicadorTareasFrm maximized as an MDI child, passing the
            ' tile's description and its CCLConsulta, which holds the record's KPI_SQL_BASE.
            AddHandler pnlIndicador.CCLSeleccionarindicador, AddressOf IndicadorClick
            pnlDetalleIndicadores.Controls.Add(pnlIndicador)

            Application.DoEvents()
            pnlDetalleIndicadores.HorizontalScroll.Value = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub IndicadorClick(sender As TorreVo.CCLControlPanelIndicador, e As EventArgs)
        Try
            Dim indicadortareasf = New IndicadorTareasFrm(sender.CCLDescripcion, sender.CCLConsulta, ctx)
            indicadortareasf.WindowState = FormWindowState.Maximized
            indicadortareasf.MdiParent = Me
            indicadortareasf.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows or hides both side areas together and sets the strips to match: the right strip shows
    ''' unless the users or tasks panel is visible, and the top strip shows unless indicators is.
    ''' </summary>
    Public Sub ControlPanelVisible(ByVal Visible As Boolean)
        pnlIndicadores.Visible = Visible
        pnlUsuariosTareas.Visible = Visible
        If pnlUsuarios.Visible Or pnlTareas.Visible Then
            pnlToolStripDerecho.Visible = False
        Else
            pnlToolStripDerecho.Visible = True
        End If

        If pnlIndicadores.Visible Then
            pnlToolStripSuperior.Visible = False
        Else
            pnlToolStripSuperior.Visible = True
        End If
    End Sub

    Private Sub MenuFrm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The users panel gets the form height divided by 2.4, converted to Integer, so a
        ' 720-pixel form gives 300. Its width follows the tasks panel.
        pnlUsuarios.Size = New Size(pnlTareas.Width, Me.Height / 2.4)
    End Sub

    Private Sub TimerUsuarios_Tick(sender As Object, e As EventArgs) Handles TimerUsuarios.Tick
        Try
            ' The first tick after InitilizeControlPanel arrives after 1 ms. Setting Interval here
            ' makes each later tick wait the full period, and every tick starts a new thread
            ' without waiting for the previous one.
            StartThreadUsuarios()
            TimerUsuarios.Interval = numIntervaloUsuarios
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub TimerTareas_Tick(sender As Object, e As EventArgs) Handles TimerTareas.Tick
        Try
            StartThreadTareas()
            TimerTareas.Interval = numIntervaloTareas
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub TimerIndicadores_Tick(sender As Object, e As EventArgs) Handles TimerIndicadores.Tick
        Try
            StartThreadIndicadores()
            TimerIndicadores.Interval = numIntervaloIndicadores
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub StartThreadTareas()
        Try
            threadTareas = New Thread(AddressOf ActTareas)
            ' IsBackground lets the process end while such a thread is still waiting on Invoke.
            threadTareas.IsBackground = True
            threadTareas.Start()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub StartThreadIndicadores()
        Try
            threadIndicadores = New Thread(AddressOf ActIndicadores)
            threadIndicadores.IsBackground = True
            threadIndicadores.Start()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub StartThreadUsuarios()
        Try
            threadUsuarios = New Thread(AddressOf ActUsuarios)
            threadUsuarios.IsBackground = True
            threadUsuarios.Start()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnPropietario_Click(sender As Object, e As EventArgs) Handles btnPropietario.Click
        Try
            AbrirCerrarPropietario()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnAbrirCerrarPropietario_Click(sender As Object, e As EventArgs) Handles btnAbrirCerrarPropietario.Click
        Try
            AbrirCerrarPropietario()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the owner/depot info panel; both owner buttons call this method.
    ''' </summary>
    Private Sub AbrirCerrarPropietario()
        Try
            If PanelInfo.Visible Then
                PanelInfo.Visible = False
            Else
                PanelInfo.Visible = True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub pnlUsuarios_VisibleChanged(sender As Object, e As EventArgs) Handles pnlUsuarios.VisibleChanged

        ' The timer runs only while the users panel is visible, so a hidden list is not refreshed.
        If pnlUsuarios.Visible Then
            TimerUsuarios.Start()
        Else
            TimerUsuarios.Stop()
        End If
    End Sub

    Private Sub pnlTareas_VisibleChanged(sender As Object, e As EventArgs) Handles pnlTareas.VisibleChanged
        If pnlTareas.Visible Then
            TimerTareas.Start()
        Else
            TimerTareas.Stop()
        End If
    End Sub

    Private Sub pnlIndicadores_VisibleChanged(sender As Object, e As EventArgs) Handles pnlIndicadores.VisibleChanged
        If pnlIndicadores.Visible Then
            TimerIndicadores.Start()
        Else
            TimerIndicadores.Stop()
        End If
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click
        ' Help > Contents, also bound to Ctrl+F1 in AddStaticMenuStrip, opens a maximized MDI
        ' child.
        Try
            Dim ContentsFrm As New ContentsFrm()
            ContentsFrm.MdiParent = Me
            ContentsFrm.WindowState = FormWindowState.Maximized
            ContentsFrm.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Try
            ' Opens Options only when Resources holds AppNodeSelector; otherwise the click does
            ' nothing. Resources is Nothing until Authorized runs, and the error that results is
            ' shown by the catch.
            If Resources.Contains(AppNodeSelector) Then
                Dim OptionsFrm As New OptionsFrm(ctx)
                OptionsFrm.MdiParent = Me
                OptionsFrm.WindowState = FormWindowState.Maximized
                OptionsFrm.Show()

            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
