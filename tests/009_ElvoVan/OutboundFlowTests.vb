Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's outbound flow from the menu's screens under Xvfb, on the seed (095_outbound_flow.sql: staging area 1,
''' the plate TKL482, numeric second SKUs, task destinations): a process's picking tasks made from its booked stock, the
''' scanner picking of a seeded task, and a packing slip loaded on the seeded vehicle.</summary>
Public Class OutboundFlowTests
    Implements IDisposable

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
    End Sub

    ''' <summary>Answers Yes to each message box and keeps its text; picks the first vehicle in the plate search.</summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = DialogResult.Yes
            ElseIf TypeOf f Is FindTmtTrafficControlForm AndAlso Ctl(Of DataGridView)(f, "DataGridView1").RowCount > 0 Then
                Ctl(Of Button)(f, "BtnSelect").PerformClick()
            End If
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>A pending order of 5 of the first item and 4 of the second in a process staged at area 1; the order is booked
    ''' when asked.</summary>
    Private Shared Function NewProcess(Items As Long(), Book As Boolean) As Long
        Dim OrderId As Long, Id As Long
        Using c As New ContextOutbound
            ' Each call creates a new pending order PED-FLUJO, so repeated calls give separate
            ' orders with the same name.
            OrderId = New TobOutboundOrdersDao(c).Create(New TOB_OUTBOUND_ORDERS With {.OBO_OWNER_ID = 1, .OBO_DEPOT_ID = 1, .OBO_ORDER = "PED-FLUJO", .OBO_STATE = "PE"}, "admin").OBO_ID
            For i = 0 To 1
                ' With i = 0 the line holds 5 of Items(0); with i = 1 it holds 4 of Items(1).
                Call New TobOutboundOrderLinesDao(c).Create(New TOB_OUTBOUND_ORDERLINES With {.OOL_OUTORDER_ID = OrderId, .OOL_ITEM_ID = Items(i), .OOL_UOM_ID = 1, .OOL_QTY = 5 - i, .OOL_QTY_BOOKED = 0}, "admin")
            Next
            c.SaveChanges()
            Dim Dao As New TobProcessOrdersDao(c)
            Id = Dao.GetUID
            ' "CREAR" creates process Id holding the order, with destination type "Z", and the
            ' description "OLA FLUJO".
            Dao.SpProOrdersAndLines("CREAR", Id, OrderId.ToString, 1, 1, 1, "OLA FLUJO", "admin", "Z", 1, 1)
        End Using
        ' Booking runs only after the context above is disposed, through the service.
        If Book Then Call New ServiceOutbound().CreateBooking(OrderId, 1, 1, 0, "admin")
        Return Id
    End Function

    Private Sub ProcessFromScreen(Id As Long)
        Using f As New QueryTobProcessOrdersForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' The process row becomes the current cell, so the toolbar acts on it; Single fails
            ' unless exactly one row has that id.
            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("PRO_ID").Value) = Id).Cells(0)
            Ctl(Of ToolStripButton)(f, "TlsProcess").PerformClick() : Pump(600)
        End Using
    End Sub

    <Fact>
    Public Sub ProcessScreenMakesOnePickingTaskOfTheBookedStockToTheStage()
        Dim Unbooked = NewProcess({2, 3}, False)
        ProcessFromScreen(Unbooked)
        ' An unbooked process is refused with a single message about missing booked stock.
        Assert.Contains("no tiene existencias reservadas", Messages.Single)
        Dim Id = NewProcess({2, 3}, True)
        Messages.Clear()
        ProcessFromScreen(Id)
        ' The booked process raises two message boxes.
        Assert.Equal(2, Messages.Count)
        Dim svc As New ServiceOutbound
        Dim Task = svc.TobPickingTasksVo3GetList(Id, 0, 0, Nothing).Single
        ' There is one pending picking task (type PK) to destination Z 1, staging area 1, for 9
        ' units: 5 + 4.
        Assert.Equal({"PE", "PK", "Z", "1", "ZONA DE ALISTAMIENTO 1", "9"}, {Task.TSK_STATE, Task.TTT_CODE, Task.TPK_LOCATIONDST_TYPE, Task.TPK_LOCATIONDST_ID.ToString, Task.TPK_LOCATIONDST, Task.TPL_QTY.Value.ToString("0")})
        ' Lines are sorted by second SKU in descending order; .Last takes the final character of
        ' MAI_SKU2. LPN0002 gives 4 units of the second item, and LPN0001 gives 5 of the first.
        Assert.Equal({"LPN0002:3:4", "LPN0001:2:5"}, svc.VobPickingTaskLinesVo1(Task.TPK_ID, Nothing).OrderBy(Function(l) l.MAI_SKU2).Reverse.Select(Function(l) l.LPN_CODE & ":" & l.MAI_SKU2.Last & ":" & l.TPL_QTY.Value.ToString("0")))
        Assert.Equal("PK", New ContextOutbound().TOB_PROCESS_ORDERS.Find(Id).PRO_STATE)
        ' Once the process is processed, validating it again throws.
        Assert.Throws(Of Exception)(Sub() svc.SpProcessOrdersVld(Id, 1, 1, Nothing))
    End Sub

    ''' <summary>A process holding two orders of two customers: each picking task names its own order's customer and store.</summary>
    <Fact>
    Public Sub EachPickingTaskNamesTheCustomerAndStoreOfItsOwnOrder()
        Dim Ids = {NewProcess({4, 5}, True), NewProcess({4, 5}, True)}
        ' Each process's first line gives its order id, read in a new context.
        Dim Orders = Ids.Select(Function(Id) New ContextOutbound().TOB_PROCESS_ORDERLINES.First(Function(l) l.POL_PROCESS_ID = Id).POL_OUTBOUNDORDER_ID).ToArray
        Using c As New ContextOutbound
            ' :p0 to :p3 are bound by position. The first order gets store 2 and customer 1; the
            ' second gets store 3 and customer 2.
            c.Database.ExecuteSqlCommand("UPDATE TOB_OUTBOUND_ORDERS SET OBO_STORE_ID = IF(OBO_ID = :p0, 2, 3), OBO_CUSTOMER_ID = IF(OBO_ID = :p1, 1, 2) WHERE OBO_ID IN (:p2, :p3)", Orders(0), Orders(0), Orders(0), Orders(1))
            ' "EDITAR" puts both orders into the first process, so one process now holds the two
            ' customers.
            Call New TobProcessOrdersDao(c).SpProOrdersAndLines("EDITAR", Ids(0), String.Join(",", Orders), 2, 1, 1, "OLA FLUJO", "admin", "Z", 1, 1)
        End Using
        ProcessFromScreen(Ids(0))
        ' Tasks sorted by TPK_ID name the customer and store of each order in turn.
        Assert.Equal({"ALMACENES LA ECONOMIA/ECONOMIA SUBA", "DISTRIBUIDORA EL SOL/EL SOL CENTRO"}, New ServiceOutbound().TobPickingTasksVo3GetList(Ids(0), 0, 0, Nothing).OrderBy(Function(t) t.TPK_ID).Select(Function(t) t.CST_NAME & "/" & t.STR_NAME))
    End Sub

    <Fact>
    Public Sub ScannerPicksATaskOfTheProcessByTheItemsSecondSkuToItsDestination()
        Dim Id = NewProcess({4, 3}, True)
        Dim svc As New ServiceOutbound
        ' The process is run through the service directly, not from the screen.
        svc.SpProcessOrders(Id, 1, 1, Nothing, "admin")
        Dim Task = svc.TobPickingTasksVo3GetList(Id, 0, 0, Nothing).Single
        Using f As New PickingTaskReaderForm_Original_OnLine(ctx)
            f.Show() : Pump(800)
            ' Enter calls the form's private Box_KeyPress handler with the box and an Enter key,
            ' then waits 1.5 s for the service call.
            Dim Enter = Sub(Box As String)
                            f.GetType.GetMethod(Box & "_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Ctl(Of TextBox)(f, Box), New KeyPressEventArgs(ChrW(13))})
                            Pump(1500)
                        End Sub
            Ctl(Of TextBox)(f, "TxtTaskId").Text = Task.TSK_ID.ToString
            Enter("TxtTaskId")
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView
            ' The task's two lines are listed by MAI_SKU.
            Assert.Equal({"7702001", "SKU-2001"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("MAI_SKU").Value)).OrderBy(Function(s) s).ToArray)
            Ctl(Of TextBox)(f, "TxtCantidad").Text = "3"
            ' The scan uses the second SKU, 770104, with quantity 3.
            Ctl(Of TextBox)(f, "TxtSku").Text = "770104"
            Enter("TxtSku")
            Assert.Empty(Messages)
        End Using
        ' 3 units are recorded as selected on the 7702001 line, and the task stays active because
        ' picking is not finished.
        Assert.Equal({"AC", "3"}, {svc.TobPickingTasksVo1GetListByTaskId(Task.TSK_ID).Single.TSK_STATE, svc.GetListPickingTaskLinesVO4(1, 1, Task.TPK_ID).Single(Function(l) l.MAI_SKU = "7702001").TPL_QTY_SELECTED.Value.ToString("0")})
    End Sub

    <Fact>
    Public Sub PackingSlipIsLoadedOnTheSeededVehiclePlate()
        Using c As New ContextOutbound
            ' Gives order 702 a case of 12 units of item 3 on LPN 1.
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_CASES (CSE_LPN_ID, CSE_ORDER_ID, CSE_ITEM_ID, CSE_QTY) VALUES (1, 702, 3, 12)")
        End Using
        Using f As New CreateManyPackingSlipsForm(ctx)
            f.Show() : Pump(800)
            ' The plate search opens, and the Answer tick selects its first vehicle.
            Ctl(Of Button)(f, "BtnPlate").PerformClick() : Pump(300)
            Assert.Equal("TKL482 (PEDRO RAMIREZ)", Ctl(Of Label)(f, "LblPlateValue").Text)
            ' The form's private order list is filled directly, and the grid is rebound to a copy
            ' as an array.
            Dim Orders = CType(f.GetType.GetField("ListOutboundOrders", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), List(Of VOB_OUTBOUND_ORDERS_VO1))
            Orders.Add(New VOB_OUTBOUND_ORDERS_VO1 With {.OBO_ID = 702})
            Ctl(Of DataGridView)(f, "DataGridView1").DataSource = Orders.ToArray
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Order 702's new slip carries traffic control 1.
        Assert.Equal(1L, New ContextOutbound().TIN_PACKING_SLIP.Single(Function(p) p.TPS_ORDER_ID = 702).TPS_TRAFICCONTROL_ID.Value)
    End Sub

    ''' <summary>Guardar with no vehicle plate chosen creates no packing slip, says why, and the screen stays open.</summary>
    <Fact>
    Public Sub PackingSlipsWithoutAPlateAreNotCreatedAndTheScreenStays()
        ' Slips counts order 702's slips in a new context on each call, so the counts before and
        ' after come from the database.
        Dim Slips = Function() New ContextOutbound().TIN_PACKING_SLIP.Count(Function(p) p.TPS_ORDER_ID = 702)
        Dim Before = Slips()
        Using f As New CreateManyPackingSlipsForm(ctx)
            f.Show() : Pump(800)
            Dim Orders = CType(f.GetType.GetField("ListOutboundOrders", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), List(Of VOB_OUTBOUND_ORDERS_VO1))
            Orders.Add(New VOB_OUTBOUND_ORDERS_VO1 With {.OBO_ID = 702})
            Ctl(Of DataGridView)(f, "DataGridView1").DataSource = Orders.ToArray
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            Assert.Contains("matrícula", Messages.Single)
            Assert.Equal(Before, Slips())
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ClosedPickingTaskGivesItsOrderAPackingSlipOfWhatWasPicked()
        Dim Id = NewProcess({4, 5}, True)
        Dim svc As New ServiceOutbound
        svc.SpProcessOrders(Id, 1, 1, Nothing, "admin")
        Dim Task = svc.TobPickingTasksVo3GetList(Id, 0, 0, Nothing).Single
        ' The two scans pick 5 units of 770104 and 3 of 770105.
        svc.sp_process_picking_line2(1, 1, Task.TPK_ID, "770104", 5, "admin")
        svc.sp_process_picking_line2(1, 1, Task.TPK_ID, "770105", 3, "admin")
        Dim OrderId = New ContextOutbound().TOB_PROCESS_ORDERLINES.First(Function(l) l.POL_PROCESS_ID = Id).POL_OUTBOUNDORDER_ID
        ' Each line reads item:picked/packed/delivered; a null prints empty, so "4:5//" means 5
        ' picked and nothing packed or delivered.
        Dim Lines = Function() New ContextOutbound().TOB_OUTBOUND_ORDERLINES.Where(Function(l) l.OOL_OUTORDER_ID = OrderId).ToList.Select(Function(l) String.Format("{0}:{1:0}/{2:0}/{3:0}", l.OOL_ITEM_ID, l.OOL_QTY_PICKED, l.OOL_QTY_PACKED, l.OOL_QTY_DELIVERY)).OrderBy(Function(s) s)
        Assert.Equal({"4:5//", "5:3//"}, Lines())
        ' Closes the task's LPN to its destination before the slip is made.
        svc.sp_closelpn_pickingtask2(Task.TPK_ID, Task.TPK_LOCATIONDST_TYPE, Task.TPK_LOCATIONDST_ID, "admin")
        ' The first element returned is "1" here for one order and "2" in the dispatch test for
        ' two.
        Assert.Equal("1", svc.SpCreatePackingSlip(OrderId.ToString, 1, 1, 0, 1, Today, Nothing, "admin")(0))
        Using c As New ContextOutbound
            Assert.Equal({"7702001:5", "7702002:3"}, New TinPackingSlipLinesDao(c).GetListByOrderId(OrderId).Select(Function(l) l.PSL_ITEM_SKU & ":" & l.PSL_QTY_PR.ToString("0")).OrderBy(Function(s) s))
        End Using
        ' Making the slip sets packed equal to picked.
        Assert.Equal({"4:5/5/", "5:3/3/"}, Lines())
        svc.SpClosePackingSlip(New ContextOutbound().TIN_PACKING_SLIP.Single(Function(p) p.TPS_ORDER_ID = OrderId).TPS_ID, "Y", "admin")
        ' Closing the slip with "Y" sets delivered as well.
        Assert.Equal({"4:5/5/5", "5:3/3/3"}, Lines())
    End Sub

    ''' <summary>The packing slips made for two picked orders on dock 1 for the seeded truck go on one dispatch task: the outbound
    ''' task query finds it by its second slip, with both orders, and the dispatch certification completes it once both slips
    ''' are certified, its progress following the certified slips up to 100 %.</summary>
    <Fact>
    Public Sub PackingSlipsGoOnADispatchTaskThatIsListedCertifiedAndCompleted()
        ' These processes are not booked; only their order ids are kept.
        Dim Orders = {NewProcess({4, 5}, False), NewProcess({4, 5}, False)}.Select(Function(Id) New ContextOutbound().TOB_PROCESS_ORDERLINES.First(Function(l) l.POL_PROCESS_ID = Id).POL_OUTBOUNDORDER_ID).ToArray
        Using c As New ContextOutbound
            ' Each order gets a case of 5 units of item 4 on LPN 3, so each can get a slip.
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_CASES (CSE_LPN_ID, CSE_ORDER_ID, CSE_ITEM_ID, CSE_QTY) VALUES (3, " & Orders(0) & ", 4, 5), (3, " & Orders(1) & ", 4, 5)")
        End Using
        Assert.Equal("2", New ServiceOutbound().SpCreatePackingSlip(String.Join(",", Orders), 1, 1, 1, 1, Today, Nothing, "admin")(0))
        Dim Slips = Orders.Select(Function(o) New ContextOutbound().TIN_PACKING_SLIP.Single(Function(p) p.TPS_ORDER_ID = o).TPS_ID).ToArray, Dispatch As Long
        Dim Progress As New List(Of String)
        Using f As New QueryTobOutboundTaskForm_Mod(ctx)
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtPackingSlip").Text = Slips(1).ToString
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Dim Row = Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Single
            ' The row holds the searched slip's id, both orders' names joined, and the pending
            ' task state.
            Assert.Equal({Slips(1).ToString, "PED-FLUJO,PED-FLUJO", "PE"}, {Row.Cells("TPS_ID").Value.ToString, Row.Cells("TPS_ORDERS").Value.ToString, Row.Cells("TSK_STATE").Value.ToString})
            Dispatch = CLng(Row.Cells("TOB_ID").Value)
        End Using
        Using f As New OutboundDispatchValidatingForm(ctx)
            f.Show() : Pump(300)
            ' The task is scanned first, then each slip; progress is read after each scan.
            For Each Scan In {({"TxtTask", Dispatch}), ({"TxtPackingSlip", Slips(0)}), ({"TxtPackingSlip", Slips(1)})}
                Ctl(Of TextBox)(f, CStr(Scan(0))).Text = Scan(1).ToString
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(Of TextBox)(f, CStr(Scan(0))), {New KeyPressEventArgs(ChrW(13))}) : Pump(300)
                ' TSK_PERCENT is stored as a fraction, so the expected readings are 0, 0.5 and 1.
                Progress.Add(New ContextOutbound().VOB_OUTBOUND_TASKS_VO1.First(Function(t) t.TOB_ID = Dispatch).TSK_PERCENT.Value.ToString("0.00"))
            Next
        End Using
        Assert.Equal("CP", New ContextOutbound().VOB_OUTBOUND_TASKS_VO1.First(Function(t) t.TOB_ID = Dispatch).TSK_STATE)
        Assert.Equal({0D, 0.5D, 1D}.Select(Function(p) p.ToString("0.00")), Progress)
    End Sub

    ''' <summary>The order editor's lines Agregar: the owner's four general items picked at once in the item search, each with
    ''' a typed quantity, become four lines with those quantities and no error, and Guardar saves them.</summary>
    <Fact>
    Public Sub ItemsPickedAtOnceWithTypedQuantitiesBecomeTheOrdersLines()
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(1001, "admin")
        Dim t As New DataTable
        For Each c In {"OBO_OWNER_ID", "OBO_DEPOT_ID", "OBO_ID"} : t.Columns.Add(c, GetType(Long)) : Next
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindTmtItemsForm).FirstOrDefault
                                  ' The tick waits until the item search exists and its search
                                  ' button is enabled. Stopping first keeps the Pump inside this
                                  ' handler from running the tick again.
                                  If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Return
                                  Pick.Stop()
                                  Ctl(Of Button)(d, "BtnSearch").PerformClick() : Pump(500)
                                  Ctl(Of DataGridView)(d, "DataGridView1").SelectAll()
                                  Ctl(Of Button)(d, "BtnAdd").PerformClick()
                                  For Each r As DataGridViewRow In Ctl(Of DataGridView)(d, "DgvAddedItem").Rows
                                      ' Each added item's quantity is its id times 10, so item 1
                                      ' gets 10 and item 5 gets 50.
                                      r.Cells("MAI_QTY_AVAILABLE").Value = CDec(r.Cells("MAI_ID").Value) * 10
                                  Next
                                  Ctl(Of Button)(d, "BtnSelect").PerformClick()
                              End Sub
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1L, 1L, Copy))
            f.Show() : Pump(2000)
            Pick.Start()
            ' TlsAdd_Click is called directly; it opens the item search, which the Pick timer
            ' handles.
            f.GetType.GetMethod("TlsAdd_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            Pump(1000)
            ' Joining the messages into one string means any message text shows in the failure.
            Assert.Equal("", String.Join("|", Messages))
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView
            ' The grid shows the four items (1, 2, 4 and 5) with the typed quantities.
            Assert.Equal({"1:10", "2:20", "4:40", "5:50"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("OOL_ITEM_ID").Value & ":" & CDec(r.Cells("OOL_QTY").Value).ToString("0")).OrderBy(Function(s) s))
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' After Guardar, the same four lines are stored for the copied order.
        Assert.Equal({"1:10", "2:20", "4:40", "5:50"}, New ContextOutbound().TOB_OUTBOUND_ORDERLINES.Where(Function(l) l.OOL_OUTORDER_ID = Copy).ToList.Select(Function(l) l.OOL_ITEM_ID & ":" & l.OOL_QTY.Value.ToString("0")).OrderBy(Function(s) s))
    End Sub

End Class
