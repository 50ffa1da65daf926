Imports System.Reflection
Imports SWMain

''' <summary>
''' 003 SWMain on the MariaDB database of database/create.sh: the login path of LoginFrm (the lists of
''' QueryHashTables, the session, the connection log and PK_SECURE_SP_LOGIN), the password change, and the
''' main menu built from the seed rows (020_menu.sql).
''' </summary>
Public Class SWMainTests

    Private ReadOnly Svc As IServiceMain = New ServiceMain()

    ''' <summary>The login lists' city, plant, depot and owner, copied into the session's types as LoginFrm does.</summary>
    Private Function LoginSession(user As String, password As String, depotName As String) As FensaLia.SecurityContext
        Dim h = Svc.QueryHashTables()
        Dim city = CType(h("lc"), List(Of TMT_CITIES)).Single(Function(c) c.CIT_NAME = "BOGOTA")
        Dim plant = CType(CType(h("hi"), Hashtable)(city.CIT_ID), List(Of TMT_PLANTS)).Single()
        Dim depot = CType(CType(h("ha"), Hashtable)(plant.PLT_ID), List(Of TMT_DEPOTS)).Single(Function(d) d.DPT_NAME = depotName)
        Dim owner = CType(CType(h("hp"), Hashtable)(depot.DPT_ID), List(Of TMT_OWNERS)).Single()
        Dim ctx As New FensaLia.SecurityContext
        ctx.Login(user, password, CType(Svc.CopyObject(city, New FensaLia.TMT_CITIES), FensaLia.TMT_CITIES),
                  CType(Svc.CopyObject(plant, New FensaLia.TMT_PLANTS), FensaLia.TMT_PLANTS),
                  CType(Svc.CopyObject(depot, New FensaLia.TMT_DEPOTS), FensaLia.TMT_DEPOTS),
                  CType(Svc.CopyObject(owner, New FensaLia.TMT_OWNERS), FensaLia.TMT_OWNERS), "TEST")
        Return ctx
    End Function

    <Fact>
    Public Sub LoginOpensSessionLogsItAndPassesTheProcedure()
        Dim ctx = LoginSession("admin", "admin", "ALMACEN PRINCIPAL")
        Assert.True(ctx.IsAuthenticated)
        Dim log = Svc.TrpConnectionLogsCreate(New TRP_CONNECTION_LOGS With {.LOG_USER_NAME = "admin", .LOG_TERMINAL_UID = "TEST",
            .LOG_OWNER_ID = ctx.Owner.OWN_ID, .LOG_DEPOT_ID = ctx.Depot.DPT_ID, .LOG_LOG_TYPE = "I", .LOG_APP_VERSION = "1.0.0"}, ctx.UserName)
        Assert.True(log.LOG_ID > 0)
        Assert.True(Svc.Login("admin", TorreVo.Crypto.SHA1Encode("admin"), ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "TEST", "UI", "1.0.0"))
        Assert.True(Svc.Login("admin", TorreVo.Crypto.SHA1Encode("admin").ToLower(), 1, 1, "TEST", "UI", "1.0.0"))
    End Sub

    <Theory>
    <InlineData("admin", "wrong", 1, "SIG_00001:")>
    <InlineData("nadie", "admin", 1, "SIG_00001:")>
    <InlineData("admin", "admin", 2, "SIG_00003:")>
    <InlineData("operador", "operador123", 1, "SIG_00005:")>
    Public Sub LoginProcedureRefusesWithItsMessage(user As String, password As String, depotId As Long, code As String)
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() Svc.Login(user, TorreVo.Crypto.SHA1Encode(password), 1, depotId, "TEST", "UI", "1.0.0"))
        Assert.StartsWith(code, ex.Message)
    End Sub

    ''' <summary>The password that must be changed (operador): a wrong current password is refused; the change
    ''' lets the user in; the seed's password and change date are put back.</summary>
    <Fact>
    Public Sub PasswordChangeNeedsTheCurrentPasswordAndClearsTheChangeDate()
        Dim user = Svc.GetUser("operador")
        Assert.StartsWith("SIG_00006:", Assert.ThrowsAny(Of Exception)(Function() Svc.SP_SET_USER_PASSWORD(user.USR_ID, "otra", "nueva123", "operador")).Message)
        Try
            Assert.True(Svc.SP_SET_USER_PASSWORD(user.USR_ID, "operador123", "nueva123", "operador"))
            Assert.True(Svc.Login("operador", TorreVo.Crypto.SHA1Encode("nueva123"), 1, 1, "TEST", "UI", "1.0.0"))
        Finally
            Svc.SP_SET_USER_PASSWORD(user.USR_ID, "nueva123", "operador123", "operador")
            Using db As New ContextMain
                db.TSC_USERS.Single(Function(u) u.USR_ID = user.USR_ID).USR_PWCHANGE_ON = user.USR_PWCHANGE_ON
                db.SaveChanges()
            End Using
        End Try
    End Sub

    ''' <summary>MenuFrm's tree from TMT_MENU_ITEMS: one menu per part, then the static menus; an entry
    ''' carries its row (DLL and form) and stays visible for a user whose groups hold its resource.</summary>
    <Fact>
    Public Sub MenuIsBuiltFromTheSeedRowsAndShownByResource()
        Dim cwd = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory) ' langFile is a path from the program folder
        Dim ctx = LoginSession("admin", "admin", "ALMACEN PRINCIPAL")
        Using frm As New MenuFrm(ctx)
            GetType(MenuFrm).GetMethod("Initialize", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
            frm.InitializeSecurityContext()
            Dim menus = frm.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToArray()
            Assert.Equal({"Inventario", "Maestros", "Administración", "Objetos", "Recibo", "Despacho", "Reportes", "Herramientas", "Ventanas", "Ayuda"}, menus)
            Dim objetos = CType(frm.MainMenuStrip.Items(3), ToolStripMenuItem)
            Dim entry = objetos.DropDownItems.Cast(Of ToolStripMenuItem)().Single(Function(m) CType(m.Tag, TMT_MENU_ITEMS).MIT_OBJECT_NAME = "TestForm")
            Assert.Equal("SWMTCEOBJECTS.dll", CType(entry.Tag, TMT_MENU_ITEMS).MIT_ASSEMBLY_NAME)
            Assert.True(entry.Available)
            Assert.True(objetos.Available)
        End Using
        Directory.SetCurrentDirectory(cwd)
        Assert.Empty(Svc.TscResourcesByUserList("operador"))
    End Sub

    ''' <summary>Closing the main window as Dalvodex runs it (Application.Exit raises FormClosing again under
    ''' Mono): one logout row, the session ended, no login dialog, and Close returns.</summary>
    <Fact>
    Public Sub ClosingTheMenuLogsOutOnceWithoutTheLoginDialog()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim ctx = LoginSession("admin", "admin", "ALMACEN PRINCIPAL")
        Dim login As New OpenedLogin(ctx)
        AppModule._LoginForm = login
        AppModule._MenuFrm = New MenuFrm(ctx)
        AppModule._MenuFrm.Show()
        AppModule._MenuFrm.Close()
        Assert.False(ctx.IsAuthenticated)
        Assert.False(login.Opened)
        Using db As New ContextMain
            Assert.Equal(1, db.TRP_CONNECTION_LOGS.Count(Function(l) l.LOG_USER_NAME = "admin" AndAlso l.LOG_LOG_TYPE = "O"))
        End Using
    End Sub

    ''' <summary>The login dialog, noting that it was opened and closing at once with OK.</summary>
    Private Class OpenedLogin
        Inherits LoginFrm
        Public Opened As Boolean
        Public Sub New(ctx As FensaLia.SecurityContext)
            MyBase.New(ctx)
        End Sub
        Protected Overrides Sub OnLoad(e As EventArgs)
            Opened = True
            BeginInvoke(Sub() DialogResult = DialogResult.OK)
        End Sub
    End Class

    ''' <summary>The Indicadores panel: each tile of the seed's KPI rows holds "current/target" in a label high
    ''' enough for its font's line (Mono draws no line that does not fit).</summary>
    <Fact>
    Public Sub IndicatorTilesShowTheirValue()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim ctx = LoginSession("admin", "admin", "ALMACEN PRINCIPAL")
        Using frm As New MenuFrm(ctx)
            GetType(MenuFrm).GetMethod("InitializeControlPanelIndicadores", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
            Dim tiles = frm.Controls.Find("pnlDetalleIndicadores", True).Single().Controls.OfType(Of TorreVo.CCLControlPanelIndicador)().ToList()
            Assert.Equal({1.0000D & "/" & 5.0000D, 1.0000D & "/" & 0.0000D}, tiles.Select(Function(t) t.CCLPuntaje).ToArray())
            For Each lbl In tiles.Select(Function(t) t.CCLLabelIndicador)
                Assert.True(lbl.ClientSize.Height >= lbl.Font.Height, $"{lbl.ClientSize.Height} px for a {lbl.Font.Height} px line")
            Next
            ' The timed refresh disposes the bitmaps of the tiles it replaces.
            Dim Imagenes = tiles.Select(Function(t) t.CCLImagen).ToList()
            GetType(MenuFrm).GetMethod("InitializeControlPanelIndicadores", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
            Assert.All(Imagenes, Sub(i) Assert.Throws(Of ArgumentException)(Function() i.Width))
        End Using
    End Sub

    ''' <summary>The Usuarios panel's timed refresh disposes the rows it replaces, so their window handles
    ''' and handlers do not pile up over a session.</summary>
    <Fact>
    Public Sub UsersPanelRefreshDisposesTheRowsItReplaces()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Using frm As New MenuFrm(LoginSession("admin", "admin", "ALMACEN PRINCIPAL"))
            Dim Refresh = GetType(MenuFrm).GetMethod("InitializeControlPanelUsuarios", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim Panel = frm.Controls.Find("pnlDetalleUsuarios", True).Single()
            Refresh.Invoke(frm, Nothing)
            Dim Rows = Panel.Controls.Cast(Of Control).ToList()
            Refresh.Invoke(frm, Nothing)
            Assert.NotEmpty(Rows)
            Assert.All(Rows, Sub(r) Assert.True(r.IsDisposed))
            Assert.Equal(Rows.Count, Panel.Controls.Count)
        End Using
    End Sub
End Class
