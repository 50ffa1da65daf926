Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's booking of order lines and process items as the user drives the line dialogs under Xvfb,
''' on the seed (040/060: free stock of items 2 and 3 in owner 1, depot 1; process 1 holds orders 701, 702).</summary>
Public Class BookingScreensTests
    Implements IDisposable

    ''' <summary>
    ''' The context is logged in as admin at owner 1 and depot 1 once per test instance, and every
    ''' form built in a test receives it.
    ''' </summary>
    Private ReadOnly ctx As New SecurityContext
    ''' <summary>
    ''' This list collects the text of every message box the timer answers. Tests clear it or count
    ''' it to check how many messages an action raised.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' A Tick-based timer fires on the UI thread only while the message loop runs, which here means
    ''' only inside Pump.
    ''' </summary>
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Shared Sub New()
        ' The shared constructor runs once, before the first instance, so every form is built with
        ' the column placement already set.
        TorreVo.CCLUtilidades.PlaceColumnsAsWindowsDoes()
    End Sub

    Public Sub New()
        ' Relative paths then resolve against the folder of the test binaries, whatever directory
        ' the runner started in.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        ' The timer starts before any test opens a form, so a message box raised while a form
        ' loads is still answered.
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' Message boxes are found by the type name "MessageBoxForm". ToList copies the open forms
        ' first, because setting DialogResult closes a modal form and would change OpenForms
        ' during the loop.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            ' The text is read from the box's private field msgbox_text.
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            ' Every box is answered Yes, so confirmations go ahead.
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' Pump runs the message loop for a fixed time so that timer ticks, form loads and click
    ''' handlers get to run. It waits for time, not for a condition, so an action slower than the
    ''' given milliseconds is not yet reflected in the asserts that follow.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        ' WithEvents controls are kept in a private field named with a leading underscore, which
        ' is read here by reflection. An unknown name makes GetField return Nothing, and the
        ' GetValue call then fails.
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    Private Shared Function Booked(f As Form) As Decimal
        ' The sum of LPB_QTY over the bookings grid is 0 when the grid has no rows.
        Return Ctl(Of DataGridView)(f, "DgvBookings").Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.Cells("LPB_QTY").Value))
    End Function

    <Fact>
    Public Sub OrderIsBookedThenALineBookingIsReleasedAndTheRestDeleted()
        Dim Service As New ServiceOutbound, OrderId As Long
        Using c As New ContextOutbound
            ' The order gets one line of 5 units of item 3 with nothing booked yet.
            OrderId = New TobOutboundOrdersDao(c).Create(New TOB_OUTBOUND_ORDERS With {.OBO_OWNER_ID = 1, .OBO_DEPOT_ID = 1, .OBO_ORDER = "PED-RESERVA", .OBO_STATE = "PE"}, "admin").OBO_ID
            Call New TobOutboundOrderLinesDao(c).Create(New TOB_OUTBOUND_ORDERLINES With {.OOL_OUTORDER_ID = OrderId, .OOL_ITEM_ID = 3, .OOL_UOM_ID = 1, .OOL_QTY = 5, .OOL_QTY_BOOKED = 0}, "admin")
            c.SaveChanges()
        End Using
        Using f As New CreateEditBookingOrderForm(ctx)
            f.Show() : Pump(500)
            ' The form loads the order whose id is in this label, so the label is set before
            ' Refresh is clicked.
            Ctl(Of Label)(f, "LblOrderIdValue").Text = OrderId.ToString
            Ctl(Of ToolStripButton)(f, "TlsRefresh").PerformClick() : Pump(300)
            Ctl(Of ToolStripButton)(f, "TlsNew").PerformClick() : Pump(800)
            ' Booking the whole order fills TBK_QTY with the line's 5 units and leaves IBOUND_QTY
            ' at 25.
            Dim Listed = CType(Ctl(Of DataGridView)(f, "DataGridView1").Rows(0).DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO2)
            Assert.Equal({5D, 25D}, {Listed.TBK_QTY.Value, Listed.IBOUND_QTY.Value})
        End Using
        ' Only messages from the line dialog should count from here on.
        Messages.Clear()
        Dim Line = Service.TobOutboundOrderLinesGetListVo2(OrderId).Single
        Using f As New CreateEditBookingOrderLineForm(ctx, Service.TobOutboundOrdersVo1GetByKey(1, 1, OrderId), Line)
            f.Show() : Pump(800)
            Assert.Equal(5D, Booked(f))
            Ctl(Of TextBox)(f, "TxtQty").Text = "1"
            ' The line is already fully booked (5 of 5), so booking 1 more raises one message and
            ' leaves the booked total at 5.
            Ctl(Of Button)(f, "BtnBook").PerformClick() : Pump(500)
            Assert.Single(Messages)
            Assert.Equal(5D, Booked(f))
            ' Release clears all bookings of the line. A new booking of 2 then stands on its own.
            Ctl(Of Button)(f, "BtnRelease").PerformClick() : Pump(500)
            Assert.Equal(0D, Booked(f))
            Ctl(Of TextBox)(f, "TxtQty").Text = "2"
            Ctl(Of Button)(f, "BtnBook").PerformClick() : Pump(500)
            Assert.Equal(2D, Booked(f))
        End Using
        ' The booking made in the dialog persists after the dialog closes.
        Assert.Equal(2D, Service.TobOutboundOrderLinesGetListVo2(OrderId).Single.TBK_QTY.Value)
        Service.DeleteBooking(OrderId, 1, 1, "admin")
        Dim After = Service.TobOutboundOrderLinesGetListVo2(OrderId).Single
        ' Deleting the order's bookings returns the 5 units: TBK_QTY goes to 0 and IBOUND_QTY
        ' rises from 25 to 30.
        Assert.Equal({0D, 30D}, {After.TBK_QTY.Value, After.IBOUND_QTY.Value})
    End Sub

    <Fact>
    Public Sub ProcessItemIsBookedWithinItsFreeStockAndReleased()
        Dim Service As New ServiceOutbound, Count As Decimal
        ' Count is filled by reference with the total row count, and ProcessId narrows the filter
        ' to process 1.
        Dim Row = Service.TobProcessOrdersGetByFilter(1, 1, 0, 50, Nothing, Count, ProcessId:=1).Rows(0)
        Using f As New CreatedEditBookingOrderPkForm(ctx, Row)
            f.Show() : Pump(500)
            ' Ids are sorted before comparing because the grid's row order is not asserted.
            Assert.Equal({1L, 2L, 3L}, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VOB_PROCESS_OUTORDERLINES_VO2).MAI_ID).OrderBy(Function(i) i).ToArray)
        End Using
        Dim Item = Service.VobProcessOutOrderVo1GetCList(1, 1, 1).Single(Function(l) l.MAI_ID = 3)
        Using f As New CreateEditBookingOrderLinesPkForm(ctx, Item, Row)
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtQty").Text = "40"
            ' 40 is more than item 3's free stock of 30, so the booking is refused with one
            ' message.
            Ctl(Of Button)(f, "BtnBook").PerformClick() : Pump(500)
            Assert.Single(Messages)
            Ctl(Of TextBox)(f, "TxtQty").Text = "4"
            Ctl(Of Button)(f, "BtnBook").PerformClick() : Pump(500)
            Assert.Equal(4D, Booked(f))
            ' The booking shows both in the dialog's grid and in the service's LBK_QTY for the
            ' item.
            Assert.Equal(4D, Service.VobProcessOutOrderVo1GetCList(1, 1, 1).Single(Function(l) l.MAI_ID = 3).LBK_QTY.Value)
            Ctl(Of Button)(f, "BtnRelease").PerformClick() : Pump(500)
            Assert.Equal(0D, Booked(f))
        End Using
        ' After the release the item's INB_QTY is back at 30.
        Assert.Equal(30D, Service.VobProcessOutOrderVo1GetCList(1, 1, 1).Single(Function(l) l.MAI_ID = 3).INB_QTY.Value)
    End Sub

    <Fact>
    Public Sub ProcessQueryFindsProcessesByOrderAndDeletesAPendingOne()
        Dim Id As Long
        Using c As New ContextOutbound
            ' The new row sets its key itself, so the next id is taken as the highest existing one
            ' plus 1.
            Id = c.TOB_PROCESS_ORDERS.Max(Function(p) p.PRO_ID) + 1
            c.TOB_PROCESS_ORDERS.Add(New TOB_PROCESS_ORDERS With {.PRO_ID = Id, .PRO_OWNER_ID = 1, .PRO_DEPOT_ID = 1, .PRO_DESCRIPTION = "OLA TARDE",
                                     .PRO_STATE = "PE", .PRO_CREATED_BY = "admin", .PRO_CREATED_ON = Now, .PRO_DELETED = "N"})
            ' The new process also holds order 702, which seed process 1 holds too, so a search by
            ' 702 finds both.
            c.TOB_PROCESS_ORDERLINES.Add(New TOB_PROCESS_ORDERLINES With {.POL_PROCESS_ID = Id, .POL_OUTBOUNDORDER_ID = 702, .POL_CREATED_ON = Now})
            c.SaveChanges()
        End Using
        Using f As New QueryTobProcessOrdersForm_Mod(ctx)
            f.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Dim Ids = Function() Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("PRO_ID").Value)).ToList()
            Ctl(Of TextBox)(f, "TxtOrder").Text = "702"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Assert.Equal({1L, Id}, Ids().OrderBy(Function(i) i).ToArray)
            ' Making a cell of the new row current is what selects the process that TlsDelete acts
            ' on. The timer answers the confirmation Yes.
            Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("PRO_ID").Value) = Id).Cells(0)
            Ctl(Of ToolStripButton)(f, "TlsDelete").PerformClick() : Pump(500)
            Assert.Equal({1L}, Ids().ToArray)
        End Using
        ' The deletion removes the process lines as well as the process.
        Assert.Empty(New ContextOutbound().TOB_PROCESS_ORDERLINES.Where(Function(l) l.POL_PROCESS_ID = Id))
    End Sub

    ''' <summary>A process with a stage type and no stage location opens in its editor with its orders.</summary>
    <Fact>
    Public Sub ProcessWithAStageTypeAndNoStageOpensInItsEditor()
        Dim Id As Long, Count As Decimal
        Using c As New ContextOutbound
            Id = c.TOB_PROCESS_ORDERS.Max(Function(p) p.PRO_ID) + 1
            ' The row is written with plain SQL, with stage type 'Z' and no stage location, which
            ' is the case this test covers. Id is a Long, so the concatenated text holds only
            ' digits.
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_PROCESS_ORDERS (PRO_ID, PRO_OWNER_ID, PRO_DEPOT_ID, PRO_DESCRIPTION, PRO_STATE, PRO_STAGE_TYPE, PRO_CREATED_BY, PRO_DELETED) " &
                                         "VALUES (" & Id & ", 1, 1, 'OLA SIN MUELLE', 'PE', 'Z', 'admin', 'N')")
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_PROCESS_ORDERLINES (POL_PROCESS_ID, POL_OUTBOUNDORDER_ID) VALUES (" & Id & ", 702)")
        End Using
        ' The editor receives the same DataRow shape the query screen passes it, fetched by
        ' ProcessId.
        Dim Row = New ServiceOutbound().TobProcessOrdersGetByFilter(1, 1, 0, 50, Nothing, Count, ProcessId:=Id).Rows(0)
        Using f As New CreateEditTobProcessOrdersForm(ctx, Util.ActionForm.EDITAR, Row)
            f.Show() : Pump(1000)
            Assert.Equal({702L}, Ctl(Of DataGridView)(f, "DgvOrders").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VOB_PROCESS_ORDERLINES_VO1).POL_OUTBOUNDORDER_ID).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub OrderPlanIsListedWithItsProcessesAndDeleted()
        Dim Service As New ServiceOutbound
        Dim Name = "PLAN " & Now.Ticks
        ' The name carries the tick count so the name search below finds this plan alone. The plan
        ' line is created from the text "1", which names process 1.
        Dim Id = Service.TobOrderPlanningCreate(New TOB_ORDERS_PLANNING With {.OPN_OWNER_ID = 1, .OPN_DEPOT_ID = 1, .OPN_NAME = Name, .OPN_ORDERPLANNING_TYPE_ID = 1}, "admin")
        Service.TobOrderPlanningLinesCreate(New TOB_ORDERPLANNING_LINES With {.OPL_ORDERPLANNING_ID = Id}, "admin", "1")
        Using f As New QueryOrdersPlanningForm(ctx)
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Dim Plan = CType(Grid.Rows.Cast(Of DataGridViewRow).Single.DataBoundItem, DataRowView).Row
            ' Process 1 gives the plan one wave and its 2 orders, 701 and 702, and a handling
            ' figure that rounds to 66.
            Assert.Equal({"DIARIA", "1", "2", "66"}, {Plan("OPT_NAME").ToString, Plan("OPN_QTY_WAVES").ToString, Plan("OPN_QTY_ORDERS").ToString, CDec(Plan("OPN_QTY_HANDLING")).ToString("0")})
            ' After the confirmed delete, the grid is empty and no plan lines remain.
            Ctl(Of ToolStripButton)(f, "TlsDelete").PerformClick() : Pump(500)
            Assert.Equal(0, Grid.Rows.Count)
        End Using
        Assert.Empty(Service.TobOrderPlanningLinesGetList(Id))
    End Sub

    <Fact>
    Public Sub PlanTakesTwoProcessesInOnePickAndDeletesBothLinesInOneEliminar()
        Dim Service As New ServiceOutbound
        Dim Id = Service.TobOrderPlanningCreate(New TOB_ORDERS_PLANNING With {.OPN_OWNER_ID = 1, .OPN_DEPOT_ID = 1, .OPN_NAME = "PLAN " & Now.Ticks, .OPN_ORDERPLANNING_TYPE_ID = 1}, "admin")
        ' "1;2" puts processes 1 and 2 into the plan in one call, which gives two plan lines.
        Service.TobOrderPlanningLinesCreate(New TOB_ORDERPLANNING_LINES With {.OPL_ORDERPLANNING_ID = Id}, "admin", "1;2")
        Assert.Equal(2, Service.TobOrderPlanningLinesGetList(Id).Count)
        Using f As New CreateEditOrdersPlanningForm(ctx, Util.ActionForm.EDITAR, Nothing, Id)
            ' Calling the protected OnActivated through reflection raises the form's Activated
            ' handling at this point, and the grid is loaded after it.
            f.Show() : GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty}) : Pump(800)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Grid.CCLDataGridView.CurrentCell = Grid.CCLDataGridView.Rows(0).Cells(0)
            ' Setting a current cell and then selecting all rows lets one click of Eliminar delete
            ' both lines.
            Grid.CCLDataGridView.SelectAll()
            Grid.CCLBotonEliminar.PerformClick() : Pump(500)
        End Using
        Assert.Empty(Service.TobOrderPlanningLinesGetList(Id))
    End Sub

    ''' <summary>A name typed in a plan's editor stays when the editor is activated again, as when the process search
    ''' it opens closes.</summary>
    <Fact>
    Public Sub PlanEditorKeepsTheTypedNameWhenActivatedAgain()
        Dim Service As New ServiceOutbound
        Dim Name = "PLAN " & Now.Ticks
        Service.TobOrderPlanningCreate(New TOB_ORDERS_PLANNING With {.OPN_OWNER_ID = 1, .OPN_DEPOT_ID = 1, .OPN_NAME = Name, .OPN_DESCRIPTION = "OLAS", .OPN_ORDERPLANNING_TYPE_ID = 1}, "admin")
        ' The list is filtered by the unique name and ordered by OPN_ID descending, so the first
        ' row is the plan just created.
        Dim Row = TorreVo.CCLUtilidades.ToDataTable(Service.TobOrderPlanningGetList(1, 1, Name, 0, 0, 0, "OPN_ID DESC")).Rows(0)
        Using f As New CreateEditOrdersPlanningForm(ctx, Util.ActionForm.EDITAR, Row, CLng(Row("OPN_ID")))
            ' Activate is kept as a lambda so the same activation can be raised a second time
            ' after the name is edited.
            Dim Activate = Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
            f.Show() : Activate() : Pump(800)
            Assert.Equal(Name, Ctl(Of TextBox)(f, "TxtName").Text)
            Ctl(Of TextBox)(f, "TxtName").Text = Name & " B"
            Activate() : Pump(800)
            Assert.Equal(Name & " B", Ctl(Of TextBox)(f, "TxtName").Text)
        End Using
    End Sub

    ''' <summary>Choosing an order binds the booking lines' grid again: its columns keep the captions, widths, order and hidden
    ''' columns the empty grid was styled with (under Mono the new columns showed OOL_OUTORDER_ID, OOL_QTY, OOL_ID…).</summary>
    <Fact>
    Public Sub BookingLinesKeepTheirStyleOnceAnOrderIsChosen()
        Using f As New CreateEditBookingOrderForm(ctx)
            f.Show() : Pump(500)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Each visible column is reduced to name, caption, width and read-only flag in display
            ' order. This lets the styling before and after binding be compared as plain strings.
            Dim Shown = Function() Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name & "|" & c.HeaderText & "|" & c.Width & "|" & c.ReadOnly).ToArray
            Dim Styled = Shown()
            Assert.Equal({"MAI_SKU", "MAI_DESCRIPTION", "OOL_QTY", "TBK_QTY", "IBOUND_QTY", "UOM_DESCRIPTION"}, Styled.Select(Function(c) c.Split("|"c)(0)))
            ' Order 702 has a single line, so binding it yields one row.
            Ctl(Of Label)(f, "LblOrderIdValue").Text = "702"
            Ctl(Of ToolStripButton)(f, "TlsRefresh").PerformClick() : Pump(300)
            Assert.Equal(1, Grid.RowCount)
            Assert.Equal(Styled, Shown())
        End Using
    End Sub

End Class
