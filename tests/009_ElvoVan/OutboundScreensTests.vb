Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's outbound order and picking screens as the user drives them under Xvfb, on the seed
''' (060_reports.sql, 080_outbound.sql: orders 701, 702 and 1001 of owner 1, depot 1).</summary>
Public Class OutboundScreensTests
    Implements IDisposable

    ''' <summary>
    ''' The one security context of the test instance, logged in by the constructor and handed to
    ''' each screen built here; xUnit makes a new instance for every test, so no login carries over
    ''' from one test to the next.
    ''' </summary>
    Private ReadOnly ctx As New SecurityContext
    ''' <summary>
    ''' Texts of the message boxes Answer_Tick has closed during this test; an empty list shows that
    ''' no error box came up, and joining it into an assertion's message shows what a failed save
    ''' reported.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread and only while messages are being pumped, either by
    ''' Pump or by the loop of a modal dialog; so at 200 ms a box stays open for at most about 200
    ''' ms of pumping before it is answered.
    ''' </summary>
    Private WithEvents Answer As New Timer With {.Interval = 200}

    ''' <summary>
    ''' Runs once, before the first instance of the class and so before any form or grid is built in
    ''' any test.
    ''' </summary>
    Shared Sub New()
        ' Called from the shared constructor so that it takes effect before every grid created in
        ' any test of this class.
        TorreVo.CCLUtilidades.PlaceColumnsAsWindowsDoes()
    End Sub

    ''' <summary>
    ''' Sets up the user's session and starts answering message boxes; the timer starts only after
    ''' the login so that every box raised by the test's screens finds it running.
    ''' </summary>
    Public Sub New()
        ' Relative paths then resolve in the test binaries' folder; the label test watches this
        ' same folder for the file that printing writes.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Owner 1 and depot 1 (plant 1) are the owner and depot of the seeded orders, so the
        ' screens' depot-filtered queries return those orders; the two Nothing arguments are
        ' passed as they stand.
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        ' From here until Dispose, each tick closes any open message box.
        Answer.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer keeps it from raising Tick, and so from answering boxes or adding to this
    ''' instance's list, once the test is over.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
    End Sub

    ''' <summary>Message boxes are answered Yes and their texts kept, so an error shows in the assertion.</summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' Boxes are found by their form's type name, because that type is not public; ToList takes
        ' a snapshot first, because answering a box closes it and removes it from OpenForms while
        ' the loop runs.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            ' The box's text is read from a private field by reflection, so that it is kept even
            ' though no one sees the box.
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            ' Setting DialogResult on a modal form closes it and ends its ShowDialog with Yes, so
            ' a confirmation goes ahead as if Yes were clicked, and a plain error box is simply
            ' dismissed.
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' Pumps the UI thread's messages for roughly ms milliseconds. Forms here are opened with Show
    ''' and no Application.Run, so loading, binding and timer ticks happen only while this loop
    ''' runs; Pump(800), for example, makes about 80 passes of DoEvents with a 10 ms sleep between
    ''' them.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    ''' <summary>
    ''' Returns the control or value that a form keeps in its private field named "_" &amp; Name;
    ''' WithEvents controls are held in such an underscored field. A wrong name makes GetField
    ''' return Nothing, so GetValue throws, and a wrong T makes CType throw.
    ''' </summary>
    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>
    ''' The order query with no filter, then with state "PE"; after that, the grid's context menu,
    ''' and label printing for the current row.
    ''' </summary>
    <Fact>
    Public Sub OrdersQueryListsTheDepotsOrdersAndFiltersByState()
        Using f As New QueryTobOutboundOrdersForm_Mod(ctx)
            f.Show() : Pump(1500)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Assert.Empty(Messages)
            ' A lambda rather than a list, so that each call re-reads the grid after the latest
            ' search.
            Dim Ids = Function() Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("OBO_ID").Value)).ToList()
            ' Assert.Subset takes the superset first, so this checks that all three seeded orders
            ' are among the listed ids; other orders may also be listed.
            Assert.Subset(New HashSet(Of Long)(Ids()), New HashSet(Of Long)({701L, 702L, 1001L}))
            ' PE is the pending state; 1001 is not pending in the seed, so it has to disappear
            ' while 701 and 702 remain.
            Ctl(Of ComboBox)(f, "CmbStates").SelectedValue = "PE"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Assert.Subset(New HashSet(Of Long)(Ids()), New HashSet(Of Long)({701L, 702L}))
            Assert.DoesNotContain(1001L, Ids())
            ' Items(name) gives Nothing when the menu has no item with that name, so this checks
            ' that the Prioridad entry exists.
            Assert.NotNull(Grid.CCLMenu.Items("Prioridad"))
            ' Imprimir etiquetas writes the label file for the user's printer in the program's folder.
            Dim Made As New List(Of String)
            ' The watcher is created and enabled before the click, so the file's creation is seen;
            ' it watches the directory the constructor set as current.
            Using w As New FileSystemWatcher(Directory.GetCurrentDirectory, "tmpdplfile*.dat") With {.EnableRaisingEvents = True}
                AddHandler w.Created, Sub(s, e) Made.Add(e.Name)
                ' Makes the first listed order the current one, which is the order the label print
                ' acts on.
                Grid.CCLDataGridView.CurrentCell = Grid.CCLDataGridView.Rows(0).Cells("OBO_ID")
                ' Pump(1000) gives the print time to write its file while the watcher is still
                ' alive.
                CType(Grid.CCLToolBarr.Items("Imprimir"), ToolStripDropDownButton).DropDownItems("ImprimirEtiquetasOrden").PerformClick() : Pump(1000)
            End Using
            ' Printing the labels of one order creates exactly one new file matching
            ' tmpdplfile*.dat.
            Assert.Equal(1, Made.Count)
        End Using
    End Sub

    ''' <summary>
    ''' The first save, made on a blank editor, has to be refused with a single message; the save
    ''' after the fields are filled has to store the order under the id the editor showed from the
    ''' start.
    ''' </summary>
    <Fact>
    Public Sub OrderEditorSavesANewOrderOnlyOnceItsDataIsComplete()
        ' CREAR mode opens an empty editor for a new order.
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.CREAR, False)
            f.Show() : Pump(1500)
            ' In CREAR mode the editor already shows the id the new order will take, and both Find
            ' calls below look up that id.
            Dim Id = CLng(Ctl(Of Label)(f, "LblIdValue").Text)
            ' Saving with nothing filled in raises one message box, which Answer_Tick closes and
            ' records.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(300)
            Assert.Single(Messages)
            ' Find gives Nothing when no row has that key, so this shows that the refused save
            ' wrote nothing.
            Assert.Null(New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(Id))
            ' The customer and the store the customer search and the store list would give.
            f.GetType.GetField("oCustomer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, New TmtCustomersDao(New ContextOutbound).GetByIdVo1(1))
            ' Filled here in place of the store list that choosing a customer gives; customer 1 is
            ' the one set by reflection just above.
            Dim Stores = Ctl(Of ComboBox)(f, "CmbStores")
            ' DisplayMember and ValueMember are set before DataSource, so the combo's
            ' SelectedValue is the STR_ID of the bound store.
            Stores.DisplayMember = "STR_NAME" : Stores.ValueMember = "STR_ID"
            ' Binding a non-empty array selects its first item, so the order gets customer 1's
            ' first store.
            Stores.DataSource = New TmtStoresDao(New ContextOutbound).GetCList(1).ToArray
            Ctl(Of TextBox)(f, "TxtOrder").Text = "PED-NUEVO"
            ' 901 is the outbound type that the waybill test shows as VENTA NACIONAL.
            Ctl(Of ComboBox)(f, "CmbOutboundTypes").SelectedValue = 901L
            ' The date goes in as dd/MM/yyyy, the same form the edit test reads back from this
            ' box.
            Ctl(Of MaskedTextBox)(f, "TxtOrderDate").Text = "14/12/2026"
            Ctl(Of TextBox)(f, "TxtStoreAddress").Text = "CALLE 60 # 9-20"
            Ctl(Of TextBox)(f, "TxtPriority").Text = "3"
            ' Everything the first save lacked is now filled in, so this save has to go through.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            Dim Saved = New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(Id)
            ' If the save failed, the texts of the boxes it raised, joined with "|", become the
            ' assertion's message.
            Assert.True(Saved IsNot Nothing, String.Join("|", Messages))
            ' A new order is stored as pending, with the logged-in user as its creator.
            Assert.Equal({"PED-NUEVO", "PE", "admin"}, {Saved.OBO_ORDER, Saved.OBO_STATE, Saved.OBO_CREATED_BY})
            ' Customer 1 comes from the oCustomer field and type 901 from the combo.
            Assert.Equal({1L, 901L}, {Saved.OBO_CUSTOMER_ID, Saved.OBO_OUTBOUNDTYPE_ID})
        End Using
    End Sub

    ''' <summary>
    ''' Order matters here: 701 is voided and then enabled again, so it ends pending, as the other
    ''' tests expect it. In each result the first element is the flag and the second names the order
    ''' the call passed over, so in the first call 1001, which is not pending, is listed and left as
    ''' it was.
    ''' </summary>
    <Fact>
    Public Sub OnlyPendingOrdersAreVoidedAndOnlyVoidedOnesEnabledAgain()
        Dim svc As IServiceOutbound = New ServiceOutbound
        ' Voiding 701 and 1001: 701 is voided (checked on the next line), 1001 is named in the
        ' result, and the flag is "1".
        Assert.Equal({"1", "1001"}, svc.SpUnfilledOrders(1, 1, "701,1001", "admin"))
        Assert.Equal("AN", New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(701L).OBO_STATE)
        ' Enabling 701 and 702: only the voided 701 goes back to PE, and 702, which was never
        ' voided, is named in the result.
        Assert.Equal({"1", "702"}, svc.SpEnabledOrders(1, 1, "701,702", "admin"))
        Assert.Equal("PE", New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(701L).OBO_STATE)
        ' The same call with 2 in the second argument voids nothing: the flag is "0", and 701 is
        ' the order named.
        Assert.Equal({"0", "701"}, svc.SpUnfilledOrders(1, 2, "701", "admin"))
    End Sub

    ''' <summary>
    ''' Works on a copy of 701, so that cancelling it leaves the seeded order untouched for the
    ''' other tests.
    ''' </summary>
    <Fact>
    Public Sub OrderIsCopiedWithItsLinesAndOnlyAnOpenOneIsCancelled()
        Dim svc As IServiceOutbound = New ServiceOutbound
        ' Gives the new order's id.
        Dim Copy = svc.TobOutboundOrdersCopy(701, "admin")
        Using c As New ContextOutbound
            ' The copy starts out pending and records 701 as its root.
            Assert.Equal({"PE", "701"}, {c.TOB_OUTBOUND_ORDERS.Find(Copy).OBO_STATE, c.TOB_OUTBOUND_ORDERS.Find(Copy).OBO_ROOT_ID.ToString})
            ' The copy carries as many lines as order 701 has.
            Assert.Equal(c.TOB_OUTBOUND_ORDERLINES.Count(Function(l) l.OOL_OUTORDER_ID = 701), c.TOB_OUTBOUND_ORDERLINES.Count(Function(l) l.OOL_OUTORDER_ID = Copy))
        End Using
        ' Counts the occurrences of "PRINT 1,1" in the label text: splitting on n occurrences
        ' gives n + 1 pieces, so 3 pieces means 2 occurrences.
        Assert.Equal(2, svc.sp_label_outboundorder(1, 1, Copy, 0, 0, "admin").Split({"PRINT 1,1"}, StringSplitOptions.None).Length - 1)
        Assert.Equal("EXIT_SUCCESS", svc.SpReleaseOrderBookinngLbl(1, 1, Copy, "admin"))
        ' The copy is still pending, so it can be cancelled, and its state becomes CA.
        svc.SpCancelOrders(1, 1, Copy, "admin")
        Assert.Equal("CA", New ContextOutbound().TOB_OUTBOUND_ORDERS.Find(Copy).OBO_STATE)
        ' 1001 is not pending, so cancelling it has to throw; xUnit's Throws(Of Exception) passes
        ' only when the exception is exactly System.Exception and not a subclass of it.
        Assert.Throws(Of Exception)(Sub() svc.SpCancelOrders(1, 1, 1001, "admin"))
    End Sub

    ''' <summary>
    ''' 701 is held by open process 1 in the seed, while a fresh copy of 702 belongs to no process,
    ''' so only the copy may go into a new process.
    ''' </summary>
    <Fact>
    Public Sub ProcessTakesOnlyTheOrdersNoOpenProcessHolds()
        ' The copy is made on 702 so that the seeded order is left out of any process.
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(702, "admin")
        Using c As New ContextOutbound
            ' Validate takes a comma-separated list of order ids and returns an array: element 0
            ' holds the ids that may be taken, elements 1 and 3 hold the counts expected below,
            ' and element 2 holds the message about the orders that were held.
            Dim Valid = New TobProcessOrderLinesDao(c).Validate("701," & Copy)
            ' Only the copy passes; 701 is left out of element 0.
            Assert.Equal({Copy.ToString, "1", "1"}, {Valid(0), Valid(1), Valid(3)})
            ' The message names process 1, which holds 701.
            Assert.Contains("proceso 1", Valid(2))
            Dim Dao As New TobProcessOrdersDao(c)
            ' A fresh process id, so that the lines counted below belong to this call alone.
            Dim Id = Dao.GetUID
            ' Only Valid(0), the orders that passed, go into the new process, which is created
            ' with CREAR.
            Dao.SpProOrdersAndLines("CREAR", Id, Valid(0), 1, 1, 1, "OLA TARDE", "admin", Nothing, 0, 0)
            ' Every line of the new process points at the copy, and none points at 701.
            Assert.Equal({Copy}, c.TOB_PROCESS_ORDERLINES.Where(Function(l) l.POL_PROCESS_ID = Id).Select(Function(l) l.POL_OUTBOUNDORDER_ID).ToArray)
        End Using
        ' The process's lines report: one row an order and item.
        Assert.Equal(3, New ServiceOutbound().VobProcessOrderLineGetList(1).Count)
    End Sub

    ''' <summary>
    ''' Inserts two free cases of item 2 for order 702 on LPN 1, with 4 and 6 units; the slip has to
    ''' sum them into a single printed line.
    ''' </summary>
    <Fact>
    Public Sub PackingSlipIsMadeOfAnOrdersFreeCasesAndPrintedByItem()
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_CASES (CSE_LPN_ID, CSE_ORDER_ID, CSE_ITEM_ID, CSE_QTY) VALUES (1, 702, 2, 4), (1, 702, 2, 6)")
            ' Orders 701 and 702 are offered together; the returned array starts with a flag and
            ' the order left without a slip.
            Dim Made = New TinPackingSlipDao(c).SpCreatePackingSlip("701,702", 1, 1, 0, 0, Today, "", "admin")
            ' The flag is "1" and the order named is 701, so only 702 gets a slip.
            Assert.Equal({"1", "701"}, Made.Take(2))
            ' Single throws unless exactly one slip was made for 702.
            Dim Slip = c.TIN_PACKING_SLIP.Where(Function(p) p.TPS_ORDER_ID = 702).Single.TPS_ID
            Dim Lines = New ServiceOutbound().VobOutPackingSlipFullVo1GetCList(New List(Of Long) From {Slip})
            ' The one line carries order 702 and 4 + 6 = 10 units, formatted with no decimals.
            Assert.Equal({"702", "10"}, {Lines.Single.OBO_ID.ToString, Lines.Single.PSL_QTY_PR.Value.ToString("0")})
        End Using
    End Sub

    ''' <summary>
    ''' The same search dialog the order editors open; the 1 is passed as it stands.
    ''' </summary>
    <Fact>
    Public Sub ItemSearchOfTheEditorsGivesTheOwnersItemsWithTheirFreeStock()
        Using f As New FindTmtItemsForm(ctx, 1)
            f.Show() : Pump(800)
            ' "SKU-100" matches both SKU-1001 and SKU-1002.
            Ctl(Of TextBox)(f, "TxtSku").Text = "SKU-100"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            ' Reads the bound objects rather than the cells, so the check does not depend on the
            ' grid's columns.
            Dim Items = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VMT_ITEMS_VO2)).ToList
            ' Each item is shown as sku:free stock:packaging and sorted by SKU, so the order of
            ' the grid rows does not matter; SKU-1001, for example, has 110 free and is packed by
            ' 12.
            Assert.Equal({"SKU-1001:110:12", "SKU-1002:96:24"}, Items.OrderBy(Function(i) i.MAI_SKU).Select(Function(i) i.MAI_SKU & ":" & i.MAI_QTY_AVAILABLE.Value.ToString("0") & ":" & i.MAI_PACKAGING))
        End Using
    End Sub

    ''' <summary>
    ''' Nothing is moved to the added list, so pressing Select has to leave the dialog open.
    ''' </summary>
    <Fact>
    Public Sub ItemSearchStaysOpenWhenSelectIsPressedWithNoItemAdded()
        Using f As New FindTmtItemsForm(ctx, 1)
            f.Show() : Pump(800)
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Ctl(Of Button)(f, "BtnSelect").PerformClick() : Pump(300)
            ' A DialogResult other than OK means that Select did not accept.
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    ''' <summary>
    ''' A line of 110 of SKU-1001; the substitute in the first row is added and selected with no
    ''' quantity changed.
    ''' </summary>
    <Fact>
    Public Sub SubstituteOfAsManyUnitsAsTheLineIsAccepted()
        Using f As New FindSubstituteItemsForm(ctx, 1, New VOB_OUTBOUND_ORDERLINES_VO1 With {.MAI_SKU = "SKU-1001", .OOL_QTY = 110D})
            f.Show() : Pump(800)
            ' The substitute that Add takes is the one in the selected row.
            Ctl(Of DataGridView)(f, "DataGridView1").Rows(0).Selected = True
            Ctl(Of Button)(f, "BtnAdd").PerformClick() : Pump(200)
            Ctl(Of Button)(f, "BtnSelect").PerformClick() : Pump(300)
            ' No box may have come up, and Select has to close the dialog with OK.
            Assert.Empty(Messages)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    ''' <summary>
    ''' The slip query already lists slips when it opens, before any search.
    ''' </summary>
    <Fact>
    Public Sub PackingSlipQueryListsTheDepotsSlipsAndFiltersByOrder()
        Using f As New QueryTobPackingSlipForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' A lambda, so that the grid is re-read after the search.
            Dim Ids = Function() Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("TPS_ID").Value)).ToList()
            ' Both seeded slips, 801 and 5001, are among those listed.
            Assert.Subset(New HashSet(Of Long)(Ids()), New HashSet(Of Long)({801L, 5001L}))
            ' Filtering on the document text PED-1001 leaves only slip 5001.
            Ctl(Of TextBox)(f, "TxtDocument").Text = "PED-1001"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Assert.Equal({5001L}, Ids().ToArray)
            Assert.Empty(Messages)
        End Using
    End Sub

    ''' <summary>Printing the chosen slip from the packing slip query shows that slip's lines, one a closed case (801's
    ''' three cases, 060_reports.sql), with the slip as the report's header.</summary>
    <Fact>
    Public Sub PrintOfOneSlipShowsItsCasesAsTheReportLines()
        ' Set by the Drive handler while the print dialog is up, and read once the click has
        ' returned.
        Dim Lines As List(Of VIN_PACKING_SLIPLINES_VO1) = Nothing, Header As Long
        ' The print form is driven from this timer because the click does not return while that
        ' form is open; the form's own message loop is what makes the timer tick.
        Dim Drive As New Timer With {.Interval = 300}
        AddHandler Drive.Tick, Sub()
                                   ' Until the print form exists the handler returns, and the
                                   ' timer ticks again.
                                   Dim d = Application.OpenForms.OfType(Of PrintPackingSlipOutboundForm).FirstOrDefault
                                   If d Is Nothing Then Return
                                   ' Stopped first, so that no further tick runs again while the
                                   ' form is closing.
                                   Drive.Stop()
                                   Dim Report = Ctl(Of Microsoft.Reporting.WinForms.ReportViewer)(d, "ReportViewer1").LocalReport
                                   ' TryCast leaves Lines as Nothing if DataSet1 holds some other
                                   ' type, and the Select at the end then fails.
                                   Lines = TryCast(Report.DataSources("DataSet1")?.Value, List(Of VIN_PACKING_SLIPLINES_VO1))
                                   ' The header source must hold exactly one slip, and that slip
                                   ' is the one printed.
                                   Header = CType(Report.DataSources("DataSet2").Value, List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)).Single.TPS_ID
                                   ' Closing the print form lets the click below return.
                                   d.Close()
                               End Sub
        Using f As New QueryTobPackingSlipForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Makes slip 801 the current row; Single throws unless the grid lists 801 exactly
            ' once.
            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("TPS_ID").Value) = 801).Cells(0)
            ' Started just before the click, so that its first ticks fall inside the print form's
            ' loop.
            Drive.Start()
            Ctl(Of ToolStripButton)(f, "TlsPrint").PerformClick()
            ' Also stops the timer in the case where no print form was ever found.
            Drive.Stop()
        End Using
        Assert.Empty(Messages)
        ' Three lines, PSL_ID 1 to 3, all belonging to slip 801.
        Assert.Equal({"1:801", "2:801", "3:801"}, Lines.Select(Function(l) l.PSL_ID & ":" & l.PSL_PACKINGSLIP_ID))
        Assert.Equal(801L, Header)
    End Sub

    ''' <summary>
    ''' A one-row DataTable with an owner, a depot and an order id, the row the EDITAR editors are
    ''' given in place of the query grid's row; for example, OrderRow(Copy) gives 1, 1, Copy.
    ''' </summary>
    Private Shared Function OrderRow(Id As Long) As DataRow
        Dim t As New DataTable
        ' Long columns, so the values added on the next line are stored as Long.
        For Each c In {"OBO_OWNER_ID", "OBO_DEPOT_ID", "OBO_ID"} : t.Columns.Add(c, GetType(Long)) : Next
        ' Rows.Add builds the row, adds it to the table and returns it.
        Return t.Rows.Add(1L, 1L, Id)
    End Function

    ''' <summary>A copy of order 1001 (pending, with its store and date) opened from the order query's Editar shows its
    ''' header; an item added through the item search and deleted again in the same session reaches the database
    ''' only with Guardar, and then as deleted.</summary>
    <Fact>
    Public Sub EditorShowsTheOrderAndDeletesALineAddedInTheSameSession()
        ' A copy of 1001, so that the seeded order keeps its lines.
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(1001, "admin")
        ' Drives the item search that TlsAdd_Click opens; it has to be started before that call,
        ' because the call returns only once the search closes.
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindTmtItemsForm).FirstOrDefault
                                  ' Waits for the dialog to exist and for its Search button to be
                                  ' enabled, that is, until it has finished loading.
                                  If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Return
                                  Pick.Stop()
                                  Ctl(Of TextBox)(d, "TxtSku").Text = "SKU-1002"
                                  ' This Pump runs inside the dialog's loop, so the search results
                                  ' are bound before the next step.
                                  Ctl(Of Button)(d, "BtnSearch").PerformClick() : Pump(500)
                                  ' A private method of the dialog, called by reflection with no
                                  ' arguments, which puts the found item on the list that Select
                                  ' returns.
                                  d.GetType.GetMethod("AddItemToList", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, Nothing)
                                  ' Select closes the dialog, and TlsAdd_Click then goes on with
                                  ' the chosen item.
                                  Ctl(Of Button)(d, "BtnSelect").PerformClick()
                              End Sub
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, OrderRow(Copy))
            ' The EDITAR editor loads the order and its lines, so it is given 2000 ms.
            f.Show() : Pump(2000)
            ' The copy's id and its order date, taken from 1001, appear in the header.
            Assert.Equal({Copy.ToString, "10/12/2026"}, {Ctl(Of Label)(f, "LblIdValue").Text, Ctl(Of MaskedTextBox)(f, "TxtOrderDate").Text})
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Pick.Start()
            ' The toolbar handler is called directly by reflection, with Nothing as sender.
            f.GetType.GetMethod("TlsAdd_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            Pump(300)
            ' The item just added is the last row of the grid.
            Dim Added = Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Last
            Assert.Equal("SKU-1002", Added.Cells("MAI_SKU").Value)
            Grid.CCLDataGridView.CurrentCell = Added.Cells("MAI_SKU")
            ' Deletes the new row in the editor.
            Grid.CCLBotonEliminar.PerformClick() : Pump(500)
            Using c As New ContextOutbound
                ' Nothing for item 2 (SKU-1002) has reached the database before Guardar.
                Assert.False(c.TOB_OUTBOUND_ORDERLINES.Any(Function(l) l.OOL_OUTORDER_ID = Copy AndAlso l.OOL_ITEM_ID = 2))
            End Using
            ' Guardar writes the lines of the session, including the one deleted.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Using c As New ContextOutbound
            ' After the save there is exactly one line of item 2 on the copy, stored with
            ' OOL_DELETED "Y".
            Assert.Equal("Y", c.TOB_OUTBOUND_ORDERLINES.Single(Function(l) l.OOL_OUTORDER_ID = Copy AndAlso l.OOL_ITEM_ID = 2).OOL_DELETED)
        End Using
    End Sub

    ''' <summary>Sustituir in both order editors, on a copy of 701: 30 of 7702001 (packed by 12) for its 30 of SKU-1001 is
    ''' stored with that packaging and 2.5 cases; in CreateEditTobOutboundOrdersForm_Mod the line then takes 24 (2 cases).</summary>
    <Fact>
    Public Sub SubstituteLineHasTheItemsPackagingAndCases()
        ' Drives the substitute dialog in both editors: it searches for 7702001, adds the item,
        ' sets the added row's quantity to 30 and selects it.
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindSubstituteItemsForm).FirstOrDefault
                                  If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Return
                                  Pick.Stop()
                                  Ctl(Of TextBox)(d, "TxtSku").Text = "7702001"
                                  Ctl(Of Button)(d, "BtnSearch").PerformClick() : Pump(500)
                                  Ctl(Of Button)(d, "BtnAdd").PerformClick()
                                  ' The quantity to substitute is typed into the added row's
                                  ' MAI_QTY_AVAILABLE cell.
                                  Ctl(Of DataGridView)(d, "DgvAddedItem").Rows(0).Cells("MAI_QTY_AVAILABLE").Value = 30D
                                  Ctl(Of Button)(d, "BtnSelect").PerformClick()
                              End Sub
        ' Two copies of 701, one for each editor, so that neither run sees the other's line.
        Dim Copies = {New ServiceOutbound().TobOutboundOrdersCopy(701, "admin"), New ServiceOutbound().TobOutboundOrdersCopy(701, "admin")}
        For Each Copy In Copies
            ' True for the first copy, which is the one opened in Mod1.
            Dim Mod1 = Copy = Copies(0)
            ' Both forms go through Form, so that a single Using disposes whichever of them is
            ' built.
            Using f As Form = If(Mod1, New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, OrderRow(Copy)), New CreateEditTobOutboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, OrderRow(Copy)))
                f.Show() : Pump(2000)
                ' Started before the substitute action, whose call opens the dialog and returns
                ' only once the dialog has closed.
                Pick.Start()
                If Mod1 Then
                    Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
                    ' Mod1 substitutes the current line, from its grid's context menu.
                    Grid.CCLDataGridView.CurrentCell = Grid.CCLDataGridView.Rows(0).Cells("MAI_SKU")
                    Grid.CCLMenu.Items("TlsSubstitute").PerformClick() : Pump(500)
                Else
                    Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
                    ' Mod substitutes the selected row; TlsSubstitute_Click is invoked with no
                    ' arguments.
                    Grid.Rows(0).Selected = True
                    f.GetType.GetMethod("TlsSubstitute_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing) : Pump(500)
                    ' The new line is the last row, and its quantity is lowered to 24 so that the
                    ' cases are recomputed.
                    Grid.Rows(Grid.RowCount - 1).Cells("OOL_QTY").Value = 24D : Pump(200)
                End If
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            End Using
            ' Item 4 is the substitute 7702001; Single throws unless the copy has exactly one line
            ' of it.
            Dim Line = New ContextOutbound().TOB_OUTBOUND_ORDERLINES.Single(Function(l) l.OOL_OUTORDER_ID = Copy AndAlso l.OOL_ITEM_ID = 4)
            ' Cases are the quantity divided by the packaging of 12: in Mod1, 30 / 12 = 2.5, and
            ' in Mod, 24 / 12 = 2. Val reads the packaging text as a number.
            Assert.Equal({If(Mod1, 30D, 24D), If(Mod1, 2.5D, 2D), 12D}, {Line.OOL_QTY.Value, Line.OOL_QTY_CS.GetValueOrDefault, Val(Line.OOL_PACKAGING)})
        Next
    End Sub

    ''' <summary>In the menu's order editor, Guardar saves a copy of order 1001 and leaves the editor open; Guardar y cerrar
    ''' (hidden in the designer, so called here by its handler) saves it and closes the editor.</summary>
    <Fact>
    Public Sub OrderEditorClosesOnlyOnSaveAndClose()
        ' A copy of 1001, so that saving does not touch the seeded order.
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(1001, "admin")
        Using f As New CreateEditTobOutboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, OrderRow(Copy))
            f.Show() : Pump(2000)
            ' After a plain Guardar the form has to stay visible; the message shows any boxes
            ' raised.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
            Assert.True(f.Visible, String.Join("|", Messages))
            ' The handler is invoked with no arguments, and the form should then be hidden.
            f.GetType.GetMethod("BtnSaveAndClose_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing) : Pump(800)
            Assert.False(f.Visible, String.Join("|", Messages))
        End Using
    End Sub

    ''' <summary>The order search that booking, process and packing slips open lists the depot's pending orders.</summary>
    <Fact>
    Public Sub OrderSearchListsThePendingOrdersOfTheDepot()
        ' "PE" sets the state the search lists.
        Using f As New FindOutBoundOrdersForm_Mod(ctx, "PE")
            f.Show() : Pump(1500)
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            ' Lazy query; the HashSet below runs it once.
            Dim Ids = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("OBO_ID").Value))
            ' Both pending seeded orders, 701 and 702, are among the results.
            Assert.Subset(New HashSet(Of Long)(Ids), New HashSet(Of Long)({701L, 702L}))
        End Using
    End Sub

    ''' <summary>Desktop picking from Dalvodex's menu (a form of its own there): it asks for the process and lists its
    ''' picking tasks (process 11 and its task 1101, 085_cartonization.sql) under its columns once they are bound, the
    ''' progress column the form adds among them (a bound column of its name stays hidden); Abrir shows the task's lines
    ''' with the check box column first and the editable quantity before the selected one, where the form puts them, and a
    ''' click on the description's header sorts them by description, with the arrow there; on this completed task an LPN
    ''' searched (LPN0001, interface value CI) leaves Add, Open and Close disabled. A line of 10 with 2,5 already selected
    ''' (set here) is pre-filled with the 7,5 left, whether its own box or the header's is checked.</summary>
    <Fact>
    Public Sub DesktopPickingFromTheMenuAsksForTheProcessAndListsItsTasks()
        ' Answers the process search that comes up while the picking form opens: once that search
        ' has rows, it picks process 11 and presses Select.
        Dim Choose As New Timer With {.Interval = 300}
        AddHandler Choose.Tick, Sub()
                                    Dim d = Application.OpenForms.OfType(Of FindTobProcessOrdersForm_Mod).FirstOrDefault
                                    ' Waits until the search has both opened and listed its rows.
                                    If d Is Nothing OrElse Ctl(Of DataGridView)(d, "DataGridView1").Rows.Count = 0 Then Return
                                    Choose.Stop()
                                    Dim Grid = Ctl(Of DataGridView)(d, "DataGridView1")
                                    ' Single throws unless process 11 is listed exactly once.
                                    Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("PRO_ID").Value) = 11).Cells("PRO_ID")
                                    Ctl(Of Button)(d, "BtnSelect").PerformClick()
                                End Sub
        ' Started before the form is built, so that it is running when the process search appears.
        Choose.Start()
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand("UPDATE TOB_PICKING_TASKLINES SET TPL_QTY_SELECTED = 2.5 WHERE TPL_ID = 6")
        End Using
        ' Built through Activator with ctx as the single constructor argument.
        Using f = CType(Activator.CreateInstance(GetType(QueryTaskInProcessForm), ctx), Form)
            f.Show() : Pump(1500)
            ' Reads the bound task objects, so the check does not rest on the cells' formatting.
            Dim Tasks = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VOB_PICKING_TASKS_VO1).TPK_ID)
            Assert.Equal({1101L}, Tasks.ToArray)
            ' Visible columns in the order they appear on screen, which is by DisplayIndex rather
            ' than by position in the Columns collection.
            Dim Shown = Ctl(Of DataGridView)(f, "DataGridView1").Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name)
            Assert.Equal({"TPK_ID", "TPL_QTY", "TPL_QTY_SELECTED", "TPL_TASK_PROGRESS", "TTT_CODE", "USR_NAME"}, Shown.ToArray)
            ' Filled by Look while the task's lines form is open, and checked after TlsOpen
            ' returns.
            Dim Lines As String() = Nothing, Sorted As String() = Nothing, Buttons As Boolean() = Nothing, Remaining As Decimal() = Nothing
            Dim Look As New Timer With {.Interval = 300}
            AddHandler Look.Tick, Sub()
                                      Dim t = Application.OpenForms.OfType(Of TaskInProcessForm).FirstOrDefault
                                      ' Waits until the lines form is open and its lines are
                                      ' bound.
                                      If t Is Nothing OrElse Ctl(Of DataGridView)(t, "DgvPkTaskLines").Rows.Count = 0 Then Return
                                      Look.Stop()
                                      Dim Grid = Ctl(Of DataGridView)(t, "DgvPkTaskLines")
                                      ' Visible column names in screen order, taken before any
                                      ' sorting.
                                      Lines = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name).ToArray
                                      ' Calls the grid's protected handler with row -1, which is
                                      ' the column header, so the sort runs as it would on a real
                                      ' header click.
                                      GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid,
                                          {New DataGridViewCellMouseEventArgs(Grid.Columns("MAI_DESCRIPTION").Index, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                                      ' The descriptions after the sort, followed by the name of
                                      ' the one column that shows a sort arrow; Single throws if
                                      ' no column shows one, or if more than one does.
                                      Sorted = Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("MAI_DESCRIPTION").Value)).
                                          Append(Grid.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderCell.SortGlyphDirection <> SortOrder.None).Name).ToArray
                                      ' Single throws unless exactly one line has a quantity of
                                      ' 10.
                                      Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CDec(r.Cells("TPL_QTY").Value) = 10)
                                      Row.Cells("Chk").Value = True
                                      ' Sets the box and then raises the content click, because
                                      ' the form's pre-fill reacts to that event and not to the
                                      ' value alone.
                                      GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.Columns("Chk").Index, Row.Index)})
                                      ' The value the row's own box gave, which should be 7.5.
                                      Dim Checked = CDec(Row.Cells("QTY_SELECTED").Value)
                                      ' The header's check box is the only CheckBox hosted among
                                      ' the grid's controls; checking it has to give the same 7.5.
                                      Grid.Controls.OfType(Of CheckBox).Single.Checked = True
                                      Remaining = {Checked, CDec(Row.Cells("QTY_SELECTED").Value)}
                                      ' LPN0001 on this completed task.
                                      Ctl(Of TextBox)(t, "TxtLpnCode").Text = "LPN0001" : Ctl(Of Button)(t, "BtnSearchLpn").PerformClick()
                                      ' Enabled state of Add, Open and Close, in that order; all
                                      ' three should be False.
                                      Buttons = {"BtnAdd", "BtnOpen", "BtnClose"}.Select(Function(n) Ctl(Of Button)(t, n).Enabled).ToArray
                                      ' Closing the lines form lets TlsOpen's click return.
                                      t.Close()
                                  End Sub
            Look.Start()
            ' Returns only after Look has closed the lines form.
            Ctl(Of ToolStripButton)(f, "TlsOpen").PerformClick()
            Using c As New ContextOutbound
                c.Database.ExecuteSqlCommand("UPDATE TOB_PICKING_TASKLINES SET TPL_QTY_SELECTED = 10 WHERE TPL_ID = 6")
            End Using
            Assert.Equal({"Chk", "TPL_SEQUENCE", "MAI_SKU", "MAI_SKU2", "MAI_DESCRIPTION", "TPL_QTY", "QTY_SELECTED", "TPL_QTY_SELECTED", "LPN_CODE", "LPN_LOCATION"}, Lines)
            ' Descriptions sort ascending, and the arrow sits on MAI_DESCRIPTION, the last
            ' element.
            Assert.Equal({"TORNILLO HEXAGONAL 1/4", "TORNILLO HEXAGONAL 1/4", "TUERCA HEXAGONAL 1/4", "TUERCA HEXAGONAL 1/4", "MAI_DESCRIPTION"}, Sorted)
            Assert.Equal({False, False, False}, Buttons)
            ' 7.5 both from the row's own box and from the header's box.
            Assert.Equal({7.5D, 7.5D}, Remaining)
        End Using
    End Sub

    ''' <summary>The waybills' slip search lists every column of its slips under its caption, the order type's name among
    ''' them (slip 5001, order type 901); the vehicle search (traffic control 1) has a caption over each column.</summary>
    <Fact>
    Public Sub SlipAndVehicleSearchesShowEveryColumnUnderItsCaption()
        ' Search lists the slips; the columns are then checked in screen order.
        Using f As New FindTinPackingSlipForm(ctx)
            f.Show() : Pump(1500)
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Visible columns by DisplayIndex, kept as columns so that their captions can be
            ' checked as well.
            Dim Shown = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
            Assert.Equal({"TPS_ID", "TPS_ORDER_ID", "OBT_DESCRIPTION", "TPS_DATE", "TPS_ISSUER", "TPS_RECEIVER", "TPS_STATE", "TPS_CREATED_BY", "TPS_CREATED_ON", "TPS_MODIFIED_BY", "TPS_MODIFIED_ON"}, Shown.Select(Function(c) c.Name))
            ' No visible column may have an empty caption.
            Assert.DoesNotContain(Shown, Function(c) String.IsNullOrEmpty(c.HeaderText))
            ' Slip 5001's order type 901 is shown by its name.
            Assert.Equal("VENTA NACIONAL", Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("TPS_ID").Value) = 5001).Cells("OBT_DESCRIPTION").Value)
        End Using
        ' The vehicle search lists its rows on opening, without Search.
        Using f As New FindTmtTrafficControlForm(ctx)
            f.Show() : Pump(500)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' The first row is the plate of traffic control 1.
            Assert.Equal("TKL482", Grid.Rows(0).Cells("TTC_PLATE").Value)
            Assert.DoesNotContain(Grid.Columns.Cast(Of DataGridViewColumn), Function(c) String.IsNullOrEmpty(c.HeaderText))
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The outbound task query prints the LPNs its selected dispatch task carries (dispatch 1 with slips 801
    ''' and 5001, 060_reports.sql and 080_outbound.sql, as warehouse task 3).</summary>
    <Fact>
    Public Sub OutboundTaskQueryPrintsTheLpnsOfTheSelectedTask()
        ' Links dispatch 1 to warehouse task 3 in this test itself, so the test does not rely on
        ' the other one that does the same.
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand("UPDATE TOB_OUTBOUND_TASKS SET TOB_TASK_ID = 3 WHERE TOB_ID = 1")
        End Using
        Using f As New QueryTobOutboundTaskForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' The first row of task 3 becomes the current one.
            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells("TSK_ID").Value) = 3).Cells("TSK_ID")
            ' This print form opens non-modally, so after the Pump it is found among the open
            ' forms.
            Ctl(Of ToolStripButton)(f, "TlsLpnAssociates").PerformClick() : Pump(800)
            ' Single throws unless exactly one LPN print form is open.
            Dim Print = Application.OpenForms.OfType(Of PrintLpnAssociatesForm).Single
            Dim Lpns = CType(Ctl(Of Microsoft.Reporting.WinForms.ReportViewer)(Print, "ReportViewer1").LocalReport.DataSources("DataSet1").Value, List(Of VOB_OUTBOUND_TASKS_VO4))
            Print.Close()
            Assert.Empty(Messages)
            ' LPNs 101 and 102, both on slip 801 of order 701.
            Assert.Equal({"101:801:701", "102:801:701"}, Lpns.Select(Function(l) l.LPN_ID & ":" & l.TPS_ID & ":" & l.OBO_ID))
        End Using
    End Sub

    ''' <summary>The grey value boxes of the order editor, the booking header, the packing slip's plate, the waybill editor and the picking tasks screen,
    ''' and of 002, 004, 006 and 008 (Generar Pallets, task types per user, rack positions' totals, owner depots, the inbound order editor),
    ''' keep room for their value's line once they hold one (Mono draws no line that does not fit).</summary>
    <Fact>
    Public Sub ValueBoxesKeepRoomForTheirLine()
        ' Every form is built before the loop; each pair maps a form to the names of its value
        ' labels.
        Dim Screens As New Dictionary(Of Form, String()) From {
            {New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.CREAR, False), {"LblIdValue", "LblCustomerValue", "LblNitValue", "LblStoreCityValue", "LblStore2CityValue"}},
            {New CreateEditBookingOrderForm(ctx), {"LblOrderIdValue", "LblOrderValue", "LblCustomerValue", "LblStatusValue"}},
            {New CreateManyPackingSlipsForm(ctx), {"LblPlateValue"}},
            {New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.CREAR, Nothing), {"LblPackingSlipValue", "LblPackingSlipDateValue", "LblIssuerValue", "LblOrderIdValue", "LblOrderCustomerValue", "LblOrderStoreValue", "LblCustomerValue"}},
            {New TaskTobProcessOrdersForm_Mod(ctx, 1, "PK"), {"LblProcessIdValue", "LblLinesValue", "LblDescriptionValue", "LblTotalTaskValue"}},
            {New SWInventory.GenerateTinLpnsForm(ctx), {"LblStateValue"}},
            {New PrivaTo.CreateEditTmtTaskTypesUsersForm_Mod(ctx, PrivaTo.Util.ActionForm.CREAR), {"LblOwnerValue", "LblDepotValue", "LblUserValue"}},
            {New PrivaTo.CreateTlyRackPositionsForm_Mod(ctx), {"LblOwnerValue", "LblTotalColumnValue", "LblTotalHeightValue", "LblTotalDepthValue", "LblTotalRackPositionsValue"}},
            {New SW_MAINTENANCE.QueryOwnerDepotsForm(ctx), {"LblOwnerValue", "LblDepotValue"}},
            {New SWInbound.CreateEditTibInboundOrdersForm_Mod(ctx, SWInbound.Util.ActionForm.CREAR, False), {"LblIdValue", "LblProvaiderValue", "LblStateValue", "LblCreatedByValue", "LblCreatedOnValue"}}}
        ' Each form is shown, checked and then disposed by the Using before the next one.
        For Each Screen In Screens
            Using f = Screen.Key
                f.Show() : Pump(500)
                For Each Name In Screen.Value
                    Dim Box = Ctl(Of Label)(f, Name)
                    ' A four-digit value, so the label has a line to hold.
                    Box.Text = "1701" : Pump(50)
                    ' Room is the client area less the padding; Line is the size TextRenderer
                    ' measures for the text in the label's font.
                    Dim Room = Box.ClientSize - New Size(Box.Padding.Horizontal, Box.Padding.Vertical), Line = TextRenderer.MeasureText(Box.Text, Box.Font)
                    ' The label passes when it is at least a font height tall and at least as wide
                    ' as the measured text; a failure names the form, the label and both sizes.
                    Assert.True(Room.Height >= Box.Font.Height AndAlso Room.Width >= Line.Width, $"{f.Name}.{Name}: {Room} for a {Line} line")
                Next
            End Using
        Next
    End Sub

    ''' <summary>Tareas de salida at its opening size shows its whole filter strip, and Buscar lists the tasks of the state
    ''' chosen in it (dispatch 1 as warehouse task 3, pending).</summary>
    <Fact>
    Public Sub OutboundTaskQueryShowsItsFiltersAndSearchesByState()
        ' The same link of dispatch 1 to task 3 as in the print test.
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand("UPDATE TOB_OUTBOUND_TASKS SET TOB_TASK_ID = 3 WHERE TOB_ID = 1")
        End Using
        Using f As New QueryTobOutboundTaskForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim States = Ctl(Of ComboBox)(f, "CmbStates"), Search = Ctl(Of Button)(f, "BtnSearch")
            ' Both controls have to lie wholly inside their strip's client area at the size the
            ' form opens with.
            For Each Box As Control In {States, Search}
                Assert.True(Box.Parent.ClientRectangle.Contains(Box.Bounds), $"{Box.Name} at {Box.Bounds} in a strip of {Box.Parent.ClientSize}")
            Next
            ' Re-read after every search.
            Dim Tasks = Function() Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("TSK_ID").Value)).ToArray
            ' Task 3 is pending and is listed on opening.
            Assert.Contains(3L, Tasks())
            ' The state combo holds plain strings, so SelectedItem takes the code itself.
            States.SelectedItem = "AC" : Search.PerformClick() : Pump(500)
            Assert.DoesNotContain(3L, Tasks())
            ' Selecting PE again brings task 3 back.
            States.SelectedItem = "PE" : Search.PerformClick() : Pump(500)
            Assert.Contains(3L, Tasks())
            Assert.Empty(Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Even with only SKU and weight set, the detail lists all 19 fields, each of them placed in a
    ''' group.
    ''' </summary>
    <Fact>
    Public Sub ItemDetailShowsEveryFieldInItsGroup()
        Using l As New ListView
            Util.ShowItemDetail(l, New VIN_LPNITEMS_VO1 With {.MAI_SKU = "SKU-1002", .LPI_WEIGHT = 2D})
            Assert.Equal(19, l.Items.Count)
            ' Every item has a group; a ListView shows items that have no group in a group of
            ' their own.
            Assert.DoesNotContain(l.Items.Cast(Of ListViewItem), Function(i) i.Group Is Nothing)
        End Using
    End Sub

End Class
