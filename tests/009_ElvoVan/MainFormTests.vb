Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's MainForm, its order import wizard and its two dock readers, on the seed (060_reports.sql:
''' packing slip 801 of order 701 with SKU-1001 x30 and SKU-1002 x20 in its cases; 080_outbound.sql: slip 5001).</summary>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Wizards records one entry per modal wizard closed: the comma-joined type names of its MDI
    ''' children at that moment.
    ''' </summary>
    Private ReadOnly Wizards As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
    End Sub

    ''' <summary>Message boxes are answered Yes and their texts kept; an import wizard opened modally is noted
    ''' with the step it shows, and closed.</summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' Only message boxes are handled in this loop, each found by its type name.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = DialogResult.Yes
        Next
        ' Only modal wizards are noted and closed, so the wizard shown non-modally in
        ' WizardImportsTheAllowedRowsAndLogsTheOthers is left alone.
        For Each w In Application.OpenForms.OfType(Of InterfaceOutboundOrdersSPMDI).Where(Function(o) o.Modal).ToList
            Wizards.Add(String.Join(",", w.MdiChildren.Select(Function(c) c.GetType.Name)))
            ' Closing the wizard lets the menu's modal call return, so the next menu item can be
            ' clicked.
            w.Close()
        Next
        ' Cartonization asks for its process first: 11 (085_cartonization.sql) is chosen.
        For Each d In Application.OpenForms.OfType(Of FindTobProcessOrdersForm_Mod).Where(Function(o) o.Modal AndAlso o.Visible).ToList
            Dim g = Ctl(Of DataGridView)(d, "DataGridView1")
            ' Every row is reselected, so process 11 is the only selected row when Select is
            ' pressed.
            For Each r As DataGridViewRow In g.Rows : r.Selected = CLng(r.Cells("PRO_ID").Value) = 11 : Next
            Ctl(Of Button)(d, "BtnSelect").PerformClick()
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T)(f As Object, Name As String) As T
        ' Ctl reads the private field named "_" & Name by reflection and casts it to T. An unknown
        ' name makes GetField return Nothing, and the call then fails.
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>Types Text in the box and presses Enter, as the reader does.</summary>
    Private Shared Sub Scan(f As Form, Box As String, Text As String)
        Dim b = Ctl(Of TextBox)(f, Box)
        b.Text = Text
        ' OnKeyPress is protected, so it is reached through Control by reflection; ChrW(13) is
        ' Enter, which raises the box's KeyPress handlers as a reader's Enter would.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {New KeyPressEventArgs(ChrW(13))})
        ' Gives the handler's work, and any message box it opens, time to finish.
        Pump(200)
    End Sub

    Private Shared Sub Run(Sql As String)
        Using c As New ContextOutbound
            ' Each statement runs in its own short-lived context as raw SQL.
            c.Database.ExecuteSqlCommand(Sql)
        End Using
    End Sub

    <Fact>
    Public Sub MainFormMenuOpensEachScreen()
        Dim f As New MainForm(ctx)
        f.Show() : Pump(500)
        ' Every menu item directly under Salidas is clicked in order; separators and other
        ' non-menu items are skipped by OfType.
        For Each Item In Ctl(Of ToolStripMenuItem)(f, "SalidasToolStripMenuItem").DropDownItems.OfType(Of ToolStripMenuItem)
            Item.PerformClick() : Pump(300)
        Next
        ' Distinct counts a screen once even if two items open it.
        Dim Opened = f.MdiChildren.Select(Function(c) c.GetType.Name).Distinct.ToList
        Assert.Empty(Messages)
        ' Only the order import item opens a modal wizard, and only its first step is showing when
        ' the tick closes it.
        Assert.Equal({"SelectOrderByFileForm1"}, Wizards)
        ' Thirteen different child screen types must be open after the loop.
        Assert.Equal(13, Opened.Count)
        Assert.Contains("CartonizacionCxsForm", Opened)
        Assert.Contains("OutboundReaderPackingSlipValidatingForm", Opened)
        Assert.Contains("OutboundDispatchValidatingForm", Opened)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub WizardImportsTheAllowedRowsAndLogsTheOthers()
        Dim Sheet As New DataTable
        For Each n In {"N_PEDIDO", "N_ORDER", "CUSTOMER_NIT", "ORDER_DATE", "SERVICE_DATE", "OUTBOUNDTYPE_CODE", "PRIORITY", "NOTE", "PURCHASE_ORDER", "ORDER2",
                       "SERVICE_DATE_MIN", "SERVICE_DATE_MAX", "CITY_CODE", "STORE_CODE", "STORE_ADDRESS", "STORE_PHONE", "STORE2_CODE", "STORE2_CITY_CODE",
                       "STORE2_ADDRESS", "STORE2_PHONE", "SKU", "QTY", "UOM_CODE", "VALUE", "REFERENCE"}
            ' ORDER_DATE is typed Date and QTY Double; every other column is String, as read from
            ' a sheet.
            Sheet.Columns.Add(n, If(n = "ORDER_DATE", GetType(Date), If(n = "QTY", GetType(Double), GetType(String))))
        Next
        ' The four rows are: IMP-1 with two known SKUs (5 and 2.5 units), IMP-2 with the unknown
        ' SKU-9999, and a row with an empty order number.
        For Each r In {({"IMP-1", "SKU-1001", 5.0}), ({"IMP-1", "SKU-1002", 2.5}), ({"IMP-2", "SKU-9999", 1.0}), ({"", "SKU-1001", 1.0})}
            ' Values fill the columns by position: N_PEDIDO is empty, N_ORDER is r(0), then the
            ' customer NIT, the order date, type VTA, store S001, SKU r(1) and QTY r(2). The three
            ' trailing columns stay empty.
            Sheet.Rows.Add(Nothing, r(0), "900100200-1", #12/14/2026#, Nothing, "VTA", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "S001",
                           Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, r(1), r(2))
        Next
        Using w As New InterfaceOutboundOrdersSPMDI(ctx)
            w.Show() : Pump(500)
            ' "forms" holds the wizard's steps in order, so index 1 is step 2 and index 2 is step
            ' 3.
            Dim Steps = Ctl(Of List(Of Form))(w, "forms")
            ' Step 2 on the rows step 1 would have read from the sheet; the empty order is not allowed.
            Dim Step2 = CType(Steps(1), SelectOrderByFileForm2)
            Step2.t = Sheet
            Dim Grid = Ctl(Of DataGridView)(Step2, "DataGridView1")
            ' Mono's grid does not add the columns Initialize adds to its bound table, as .NET's does: bind it again.
            AddHandler Sheet.Columns.CollectionChanged, Sub()
                                                            Grid.DataSource = Nothing : Grid.DataSource = Sheet
                                                        End Sub
            ' The grid is bound before Initialize, so the handler above can rebind it when
            ' Initialize adds columns.
            Grid.DataSource = Sheet
            Step2.Initialize(ctx, New Hashtable)
            Step2.MdiParent = w
            Step2.Show() : Pump(300)
            ' The wizard's private step index is set to 1, so BtnNext acts as if step 2 were the
            ' step on screen.
            w.GetType.GetField("_index", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(w, 1)
            Ctl(Of Button)(w, "BtnNext").PerformClick() : Pump(300)
            ' The first Next stops on a single message.
            Assert.Single(Messages)
            Ctl(Of CheckBox)(Step2, "ChkSkip").Checked = True
            ' With ChkSkip checked, the same Next goes on to step 3 without a new message.
            Ctl(Of Button)(w, "BtnNext").PerformClick() : Pump(500)
            Assert.Single(Messages)
            Dim Step3 = CType(Steps(2), InterfaceOutboundOrdersSPForm3)
            Assert.Equal({"3L|El SKU SKU-9999 no existe"}, New ServiceOutbound().TobInterfaceGetLogImportOrders(Step3.Uid, "admin").Select(Function(l) l.ILDRG_LINE & "L|" & l.ILDRG_ERROR_MESSAGE))
            Assert.Equal(1, Step3.Controls.OfType(Of DataGridView).Single.Rows.Count)
            Using c As New ContextOutbound
                Dim Order = c.TOB_OUTBOUND_ORDERS.Single(Function(o) o.OBO_ORDER = "IMP-1")
                ' #12/14/2026# is a month/day literal, stored as 2026-12-14; store code S001
                ' becomes store id 1, and the new order is pending (PE).
                Assert.Equal({"PE", "2026-12-14", "1"}, {Order.OBO_STATE, Order.OBO_ORDER_DATE.Value.ToString("yyyy-MM-dd"), Order.OBO_STORE_ID.ToString})
                ' IMP-1 keeps both of its lines, sorted here as 2.5 then 5.
                Assert.Equal({2.5D, 5D}, c.TOB_OUTBOUND_ORDERLINES.Where(Function(l) l.OOL_OUTORDER_ID = Order.OBO_ID).Select(Function(l) l.OOL_QTY.Value).OrderBy(Function(q) q).ToArray)
                ' IMP-2 is not created, because its only line failed.
                Assert.False(c.TOB_OUTBOUND_ORDERS.Any(Function(o) o.OBO_ORDER = "IMP-2"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PackingSlipIsClosedOnlyOnceEveryUnitItCarriesIsRead()
        Using f As New OutboundReaderPackingSlipValidatingForm(ctx)
            f.Show() : Pump(300)
            ' Slip 5001 is scanned first and refused with the "state" message (Messages(0)); then
            ' 801 loads its two SKUs.
            Scan(f, "TxtPackingSlip", "5001")
            Scan(f, "TxtPackingSlip", "801")
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
            ' A SKU not on the slip gives Messages(1).
            Scan(f, "TxtSku", "SKU-9999")
            ' 21 units of SKU-1002 is more than its 20 pending, which gives Messages(2).
            Ctl(Of TextBox)(f, "TxtQty").Text = "21"
            Scan(f, "TxtSku", "SKU-1002")
            Ctl(Of TextBox)(f, "TxtQty").Text = "30"
            Scan(f, "TxtSku", "SKU-1001")
            Ctl(Of TextBox)(f, "TxtQty").Text = "19"
            Scan(f, "TxtSku", "SKU-1002")
            ' After 30 of SKU-1001 and 19 of SKU-1002, 49 of the 50 units are read, and the slip
            ' is still pending.
            Assert.Equal("49 / 50", Ctl(Of Label)(f, "LblTotal").Text)
            Assert.Equal("PE", New ServiceOutbound().TinPackingSlipGetById(801).TPS_STATE)
            ' The lowercase scan supplies the last unit of SKU-1002, so the SKU match ignores
            ' case. Reaching 50 of 50 closes slip 801 (CL) and sets order 701 to DS.
            Scan(f, "TxtSku", "sku-1002")
            ' Five message boxes in all; only the first three are checked by content.
            Assert.Equal(5, Messages.Count)
            Assert.Contains("Todos los Packing List deben tener asignado un estado", Messages(0))
            Assert.Contains("SKU-9999", Messages(1))
            Assert.Contains("pendiente: 20", Messages(2))
            Assert.Equal({"CL", "DS"}, {New ServiceOutbound().TinPackingSlipGetById(801).TPS_STATE, New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(701L).OBO_STATE})
        End Using
    End Sub

    <Fact>
    Public Sub DispatchIsCompletedOnceEachOfItsPackingSlipsIsCertified()
        ' Old links of task 906 are removed first, so the insert below cannot collide on a rerun.
        Run("DELETE FROM TOB_OUTBOUNDTASK_PSLIPS WHERE OTP_OUTBOUNDTASK_ID = 906")
        ' On a rerun, ON DUPLICATE KEY UPDATE puts an existing task 906 back to active (AC), and
        ' INSERT IGNORE keeps an existing outbound task row.
        Run("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_STATE) VALUES (906, 1, 1, 2, 'AC') ON DUPLICATE KEY UPDATE TSK_STATE = 'AC'")
        Run("INSERT IGNORE INTO TOB_OUTBOUND_TASKS (TOB_ID, TOB_TASK_ID, TOB_PACKING_SLIP_ID) VALUES (906, 906, 801)")
        Run("INSERT INTO TOB_OUTBOUNDTASK_PSLIPS (OTP_OUTBOUNDTASK_ID, OTP_PACKINGSLIP_ID) VALUES (906, 801), (906, 5001)")
        Using f As New OutboundDispatchValidatingForm(ctx)
            f.Show() : Pump(300)
            Scan(f, "TxtTask", "906")
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
            ' 702 is not a slip of the task, and the second scan of 801 is refused as already
            ' certified; only one of the two slips counts.
            Scan(f, "TxtPackingSlip", "702")
            Scan(f, "TxtPackingSlip", "801")
            Scan(f, "TxtPackingSlip", "801")
            Assert.Equal("1 / 2", Ctl(Of Label)(f, "LblTotal").Text)
            Using c As New ContextOutbound
                ' With one slip still uncertified, the task stays active.
                Assert.Equal("AC", c.TMT_TASKS.Find(906L).TSK_STATE)
            End Using
            ' Certifying 5001, the last slip, completes the task (CP) and confirms every link of
            ' task 906.
            Scan(f, "TxtPackingSlip", "5001")
            Assert.Equal(3, Messages.Count)
            Assert.Contains("702 no pertenece", Messages(0))
            Assert.Contains("801 ya fue certificada", Messages(1))
            Using c As New ContextOutbound
                Assert.Equal("CP", c.TMT_TASKS.Find(906L).TSK_STATE)
                Assert.True(c.TOB_OUTBOUNDTASK_PSLIPS.Where(Function(p) p.OTP_OUTBOUNDTASK_ID = 906).All(Function(p) p.OTP_CONFIRMED = "Y"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DispatchWithoutAWarehouseTaskCertifiesItsPackingSlip()
        Using f As New OutboundDispatchValidatingForm(ctx)
            f.Show() : Pump(300)
            ' Task 1 is used as the dispatch to load here, and 801 is scanned into it; no message
            ' may appear.
            Scan(f, "TxtTask", "1")
            Scan(f, "TxtPackingSlip", "801")
            Assert.Empty(Messages)
            Assert.Equal("1 / 2", Ctl(Of Label)(f, "LblTotal").Text)
        End Using
    End Sub

    ''' <summary>Closing the Main Form (under Mono, Application.Exit raises its FormClosing again) logs the session out and
    ''' shows the login dialog once, and Close returns.</summary>
    <Fact>
    Public Sub ClosingTheMainFormLogsOutAndShowsTheLoginOnce()
        Dim Login As New OpenedLogin(ctx)
        ' The app module's login form is replaced, so closing MainForm shows this counting dialog.
        SWMain.AppModule._LoginForm = Login
        Dim f As New MainForm(ctx)
        f.Show() : Pump(300)
        ' The pump gives the BeginInvoke in OpenedLogin time to close the dialog.
        f.Close() : Pump(200)
        Assert.False(ctx.IsAuthenticated)
        Assert.Equal(1, Login.Opened)
    End Sub

    ''' <summary>The login dialog, counting its openings and closing at once with OK.</summary>
    Private Class OpenedLogin
        Inherits SWMain.LoginFrm
        ''' <summary>
        ''' Counts how many times the dialog is loaded, that is, shown.
        ''' </summary>
        Public Opened As Integer
        Public Sub New(ctx As SecurityContext)
            MyBase.New(ctx)
        End Sub
        Protected Overrides Sub OnLoad(e As EventArgs)
            Opened += 1
            ' BeginInvoke sets OK only after loading has finished, which closes the modal dialog.
            ' MyBase.OnLoad is not called, so LoginFrm's Load handlers do not run.
            BeginInvoke(Sub() DialogResult = DialogResult.OK)
        End Sub
    End Class

    ''' <summary>Picking BRS Validating, task 1101 (SKU-1001, SKU-1002) loaded: a SKU not in the task shows the service's
    ''' message and writes its log line (C:\log_sw\ErroresCert.txt, which Mono puts under bin/; notepad.exe is
    ''' stubs/SqlLoader's), and the form stays.</summary>
    <Fact>
    Public Sub WrongScanOnPickingValidationShowsTheMessageAndLogsIt()
        ' The stub folder, one level above the binaries, goes first on PATH with ":" as the
        ' separator, so its notepad.exe is the one started.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine("..", "stubs", "SqlLoader")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim Log = Path.Combine("C:", "log_sw", "ErroresCert.txt")
        ' A log left by an earlier run is removed, so the log read below holds only this run's
        ' entries.
        If Directory.Exists("C:") Then Directory.Delete("C:", True)
        Using f As New PickingTaskReaderValidatingForm(ctx)
            f.Show() : Pump(300)
            ' The longer pump lets task 1101 load before the SKU scan.
            Scan(f, "TxtTaskId", "1101") : Pump(1000)
            Scan(f, "TxtSku", "SKU-9999") : Pump(300)
            Assert.Single(Messages)
            ' The log line holds the task, the message shown and the scanned SKU.
            Assert.Contains("Tarea 1101 " & Messages(0) & " SKU SKU-9999", File.ReadAllText(Log))
            ' The form stays visible after the error.
            Assert.True(f.Visible)
        End Using
    End Sub

    ''' <summary>Pedidos de salida › Agregar opens a new order with priority 3; Editar shows the order's own (1001: 1), also
    ''' for a customer with no stores (3), and Guardar with no outbound type to list keeps the order's; one that fails to
    ''' load (no order date) saves nothing on Guardar.</summary>
    <Fact>
    Public Sub NewOrderOpensWithPriorityThreeAndAnEditedOneWithItsOwn()
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.CREAR, False)
            f.Show() : Pump(1500)
            Assert.Equal("3", Ctl(Of TextBox)(f, "TxtPriority").Text)
        End Using
        Dim t As New DataTable
        ' The editor takes a row keyed by owner, depot and order id; each Rows.Add below appends
        ' to the same table and passes that new row.
        For Each c In {"OBO_OWNER_ID", "OBO_DEPOT_ID", "OBO_ID"} : t.Columns.Add(c, GetType(Long)) : Next
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1L, 1L, 1001L))
            f.Show() : Pump(1500)
            Assert.Equal("1", Ctl(Of TextBox)(f, "TxtPriority").Text)
        End Using
        ' A copy of order 1001 is edited, so the seed order is untouched; the call returns the
        ' copy's id.
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(1001, "admin")
        Run("UPDATE TOB_OUTBOUND_ORDERS SET OBO_CUSTOMER_ID = 3, OBO_PRIORITY = 2 WHERE OBO_ID = " & Copy)
        ' Every outbound type is made inactive while the editor loads, so its type list is empty;
        ' they are reactivated right after Show, for the later steps.
        Run("UPDATE TMT_OUTBOUND_TYPES SET OBT_STATE = 'I'")
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1L, 1L, Copy))
            f.Show() : Pump(1500)
            Run("UPDATE TMT_OUTBOUND_TYPES SET OBT_STATE = 'A'")
            Assert.Equal("2", Ctl(Of TextBox)(f, "TxtPriority").Text)
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' The copy keeps its outbound type 901 although the list was empty.
        Assert.Equal(901L, New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(Copy).OBO_OUTBOUNDTYPE_ID)
        Run("UPDATE TOB_OUTBOUND_ORDERS SET OBO_ORDER_DATE = NULL WHERE OBO_ID = " & Copy)
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1L, 1L, Copy))
            f.Show() : Pump(1500)
            ' After the failed load, a date and an address are typed and Guardar is pressed; the
            ' priority must still be 2, since nothing is saved.
            Ctl(Of MaskedTextBox)(f, "TxtOrderDate").Text = "02/12/2026"
            Ctl(Of TextBox)(f, "TxtStoreAddress").Text = "CALLE 26"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Assert.Equal(2, New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(Copy).OBO_PRIORITY)
    End Sub

End Class
