Imports FensaLia
Imports SWInventory

''' <summary>002's services on ContextInventory, on the MariaDB database of database/create.sh (seed
''' 040_inventory.sql: owner 1, depot 1, LPN0001 with SKU-1001 (line 1) and SKU-1002 (line 2), LPN0002).</summary>
Public Class InventoryServiceTests

    ''' <summary>
    ''' Each test class builds its own ServiceInventory over the seeded database, so every change a
    ''' test makes stays for later tests unless that test undoes it in a Finally block.
    ''' </summary>
    Private ReadOnly Service As IServiceInventory = New ServiceInventory

    ''' <summary>
    ''' Generates one LPN of the given type for owner 1 and depot 1 and reads it back. With a
    ''' quantity of 1, the comma-separated key list holds a single key, so CLng parses it directly.
    ''' </summary>
    Private Function NewLpn(Type As String) As VIN_LPNS_VO6
        Return Service.VinLpnsVo6GetByKey(CLng(Service.TinLpnsGenerate(1, 1, Type, 1, "admin")))
    End Function

    ''' <summary>
    ''' SingleOrDefault gives Nothing when the LPN has no line for the SKU, and throws if it has
    ''' two. Callers read LPI_QTY at once, so a missing line fails the test with a null reference.
    ''' </summary>
    Private Function Line(LpnCode As String, Sku As String) As VIN_LPNITEMS_VO4
        Return Service.VinLpnItemsVo4ListByLpnCode(LpnCode).SingleOrDefault(Function(o) o.MAI_SKU = Sku)
    End Function

    <Fact>
    Public Sub InventoryQueryPagesAndFiltersByNameAndState()
        ' The lowercase "ciclico" still finds "CICLICO PASILLO A", so the name filter ignores
        ' case. Together with state "PR", it leaves a single row on a page of up to 50.
        Dim Rows = Service.GeneralInventoryGetList(1, 1, 0, 50, "INVT_NAME Ascending", "ciclico", "PR")
        Assert.Equal({"CICLICO PASILLO A"}, Rows.Select(Function(o) o.INVT_NAME).ToArray)
        ' The count takes the same filters as the page, but not its paging or order.
        Assert.Equal(1L, Service.GeneralInventoryCountGetList(1, 1, "ciclico", "PR"))
        ' All states of depot 1 (depot 2's inventory stays out), second page of one row.
        Assert.Equal("CICLICO PASILLO B", Service.GeneralInventoryGetList(1, 1, 1, 1, "INVT_NAME Ascending", "", Nothing).Single.INVT_NAME)
        ' Three is the number of depot 1 inventories that are not deleted. The tests that create
        ' inventories mark them deleted afterwards so that this number holds.
        Assert.Equal(3L, Service.GeneralInventoryCountGetList(1, 1, "", Nothing))
    End Sub

    <Fact>
    Public Sub InventoryQueryPassesOnAFailureInsteadOfAnEmptyList()
        ' A page without an order cannot be taken: the caller hears of it, as it does of any failed query.
        Assert.ThrowsAny(Of Exception)(Function() Service.GeneralInventoryGetList(1, 1, 1, 1, Nothing, "", Nothing))
    End Sub

    <Fact>
    Public Sub GenerateCreatesPregeneratedLpnsOfTheType()
        ' The generated keys come back as one comma-separated string, one key for each LPN
        ' requested.
        Dim Keys = Service.TinLpnsGenerate(1, 1, "CJ", 3, "admin").Split(","c)
        Assert.Equal(3, Keys.Length)
        Dim Lpns = Keys.Select(Function(k) Service.VinLpnsVo6GetByKey(CLng(k))).ToList
        Assert.All(Lpns, Sub(o)
                             ' Type "CJ" is described as "CAJA". Every new LPN starts Pregenerado,
                             ' and its code begins with the type.
                             Assert.Equal("CAJA", o.LPT_DESCRIPTION)
                             Assert.Equal(TinLpnsStates.Pregenerado, o.LPN_STATE)
                             Assert.StartsWith("CJ", o.LPN_CODE)
                         End Sub)
        ' Distinct codes show that the three LPNs of one call do not share a code.
        Assert.Equal(3, Lpns.Select(Function(o) o.LPN_CODE).Distinct.Count)
    End Sub

    <Theory>
    <InlineData("CT", 2)>
    <InlineData("PL", 0)>
    <InlineData("XX", 1)>
    Public Sub GenerateRefusesInactiveOrUnknownTypeAndCountBelowOne(Type As String, Qty As Long)
        ' Each row is refused for one reason: "CT" for its type, "PL" with 0 for the count, "XX"
        ' as an unknown type. The estimated LPN count taken before must not change.
        Dim Before = Service.VinLpnsVo6GetListEstimatedRowCount(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, False)
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() Service.TinLpnsGenerate(1, 1, Type, Qty, "admin"))
        ' A message of "EXIT_SUCCESS" would mean a successful result was raised as a failure, so
        ' it must not match.
        Assert.NotEqual("EXIT_SUCCESS", ex.Message)
        Assert.Equal(Before, Service.VinLpnsVo6GetListEstimatedRowCount(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, False))
    End Sub

    <Fact>
    Public Sub TransferMovesLinesIntoTheDestinationAndBackIntoTheSameLine()
        ' A fresh, empty pallet serves as the transfer destination, so it holds only what this
        ' test moves into it.
        Dim Dst = NewLpn("PL")
        Dim Qty = Line("LPN0001", "SKU-1001").LPI_QTY
        ' The source grid's rows come from the query text that the procedure returns.
        Dim Query = Service.TmtInventoryGetLpnitemsQueryString(1, 1, 1, "MAI_SKU Descending", 0, 50, "LPN0001", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim Rows = Service.TmtInventoryGetQueryResultSet(Query("1")).Rows.Cast(Of DataRow).ToList
        ' The page of 50 holds both of LPN0001's lines, so the total equals the rows fetched.
        Assert.Equal(CLng(Query("2")), Rows.Count)
        Assert.Equal("SKU-1002", Rows.First()("MAI_SKU"))

        ' Transfer data is "line id;quantity". A fractional 5.5 shows that quantities are not
        ' rounded to whole units.
        Service.TransfersLpnsCreate(1, 1, Rows.Single(Function(r) r("MAI_SKU") = "SKU-1001")("LPI_ID") & ";5.5", Dst.LPN_ID, "admin")
        Dim Moved = Line(Dst.LPN_CODE, "SKU-1001")
        Assert.Equal(5.5D, Moved.LPI_QTY)
        ' The source keeps its line and loses exactly what moved, for example 120 − 5.5 = 114.5
        ' with the seed's quantity.
        Assert.Equal(Qty - 5.5D, Line("LPN0001", "SKU-1001").LPI_QTY)

        Dim Src = Service.VinLpnsVo6GetByCode(1, 1, "LPN0001")
        ' Moving the same 5.5 back goes into LPN0001's existing SKU-1001 line. A second SKU-1001
        ' line would make Line throw on SingleOrDefault.
        Service.TransfersLpnsCreate(1, 1, Moved.LPI_ID & ";5.5", Src.LPN_ID, "admin")
        Assert.Equal(Qty, Line("LPN0001", "SKU-1001").LPI_QTY)
        ' The emptied destination line no longer shows in the LPN's list.
        Assert.Empty(Service.VinLpnItemsVo4ListByLpnCode(Dst.LPN_CODE))
    End Sub

    <Theory>
    <InlineData("2;1,1;100000", "disponible")>
    <InlineData("2;0", "mayor que cero")>
    <InlineData("2;x", "no válida")>
    <InlineData("999999;1", "no existe")>
    Public Sub TransferChecksEveryLineBeforeMovingAny(Data As String, Reason As String)
        Dim Dst = NewLpn("PL")
        Dim Qty = Line("LPN0001", "SKU-1002").LPI_QTY
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Service.TransfersLpnsCreate(1, 1, Data, Dst.LPN_ID, "admin"))
        ' The other cases test a zero quantity, a quantity that is not a number and a line id that
        ' does not exist. Each is matched by a fragment of the service's message.
        Assert.Contains(Reason, ex.Message)
        Assert.Equal(Qty, Line("LPN0001", "SKU-1002").LPI_QTY)
        Assert.Empty(Service.VinLpnItemsVo4ListByLpnCode(Dst.LPN_CODE))
    End Sub

    <Fact>
    Public Sub LocationSearchExpandsLanesAndRangesAndPages()
        ' EditTinInventories' search: "platform;column;height;depth", pages of 5.
        Assert.Equal({"PA-02-10-1"}, Service.GetLocations("PA;2;;", 1, 0, 5).Values.Cast(Of String).ToArray)
        ' A comma lists several platforms. The order across platforms is not asserted, so the
        ' codes are sorted first.
        Assert.Equal({"PA-01-10-1", "PB-01-10-1"}, Service.GetLocations("PA,PB;1;10;", 1, 0, 5).Values.Cast(Of String).OrderBy(Function(c) c).ToArray)
        ' An all-empty filter counts the three seeded positions.
        Assert.Equal(3L, Service.GetCountLocations(";;;", 1))
        ' The second page of one holds one location, not the first page's as well.
        Assert.Equal(1, Service.GetLocations(";;;", 1, 1, 1).Count)
        ' Heights 11 to 20 exclude the seeded height 10, so the range filter leaves nothing.
        Assert.Equal(0L, Service.GetCountLocations("PA;1-2;11-20;", 1))
    End Sub

    <Fact>
    Public Sub CountOrdersTakeEachLocationOnceAndRecountTheDifferences()
        ' A GUID in the name keeps the name filter to this inventory alone. INVT_COUNTS of 2
        ' allows exactly one recount.
        Dim Inventory As New VIN_INVENTORIES_VO1 With {.INVT_NAME = "PRUEBA " & Guid.NewGuid.ToString("N"), .INVT_OWNER_ID = 1, .INVT_DEPOT_ID = 1, .INVT_STATE = "PE", .INVT_COUNTS = 2}
        Inventory.INVT_ID = Service.TinInventoriesSave(Inventory, "admin")
        Try
            ' The run sits inside Try so that the inventory is marked deleted even when an
            ' assertion fails.
            CountOrders(Inventory)
        Finally
            ' The seed's inventories stay as the query test counts them.
            Using c As New ContextInventory
                ' The delete is soft and goes through raw SQL, with :p0 bound to the id.
                c.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORIES SET INVT_DELETED = 'Y' WHERE INVT_ID = :p0", Inventory.INVT_ID)
            End Using
        End Try
    End Sub

    Private Sub CountOrders(Inventory As VIN_INVENTORIES_VO1)
        Assert.Equal(Inventory.INVT_NAME, Service.GeneralInventoryGetList(1, 1, 0, 50, "INVT_NAME Ascending", Inventory.INVT_NAME, "PE").Single.INVT_NAME)
        ' Two count-1 orders on the same inventory, one for admin and one for operador, so the
        ' second can compete for locations.
        Dim First = Service.TinInventoryTasksCreate(Inventory.INVT_ID, 1, "admin", "admin")
        Dim Other = Service.TinInventoryTasksCreate(Inventory.INVT_ID, 1, "operador", "admin")
        ' The drop from the pending locations: ids of PA-01-10-1 and PA-02-10-1.
        Assert.Equal(2L, Service.TinInvTaskLinesCreate(First, "U", String.Join(",", Service.GetLocations("PA;;;", 1, 0, 5).Keys.Cast(Of String)), "admin"))
        ' Location 1 already belongs to the first order, so the second order is refused it.
        Assert.Contains("otra orden", Assert.ThrowsAny(Of Exception)(Function() Service.TinInvTaskLinesCreate(Other, "U", "1", "admin")).Message)
        Dim Lines = Service.TinInvTaskLinesGetList(Inventory.INVT_ID)
        ' The first line is counted at its system quantity and the second one below. Only the
        ' second line therefore differs.
        Service.TinInvTaskLinesSetCount(Lines(0).ITL_ID, Lines(0).ITL_QTY_SYSTEM, "admin")
        Service.TinInvTaskLinesSetCount(Lines(1).ITL_ID, Lines(1).ITL_QTY_SYSTEM - 1, "admin")
        ' An order that has counts cannot be deleted. The other order has none, so it goes.
        Assert.Contains("conteos registrados", Assert.ThrowsAny(Of Exception)(Sub() Service.TinInventoryTasksDelete(First, "admin")).Message)
        Service.TinInventoryTasksDelete(Other, "admin")

        ' Recounting count 1 yields one order, as asserted. Its lines at count 2 are only the
        ' locations whose count differed from the system quantity.
        Assert.Equal(1, Service.TinInventoryTasksRecount(Inventory.INVT_ID, 1, "admin"))
        Dim Recount = Service.TinInventoryTasksGetList(Inventory.INVT_ID, 2).Single
        Assert.Equal("admin", Recount.INVT_TASK_USER)
        Assert.Equal({Lines(1).RCP_CODE}, Service.TinInvTaskLinesGetList(Inventory.INVT_ID).Where(Function(o) o.INVT_TASK_COUNT = 2).Select(Function(o) o.RCP_CODE).ToArray)
        ' The inventory has two counts: no third.
        Assert.ThrowsAny(Of Exception)(Function() Service.TinInventoryTasksRecount(Inventory.INVT_ID, 2, "admin"))
        ' Saving the state "CE" closes the inventory, after which no line can be added to any of
        ' its orders.
        Inventory.INVT_STATE = "CE"
        Service.TinInventoriesSave(Inventory, "admin")
        Assert.Contains("cerrado", Assert.ThrowsAny(Of Exception)(Function() Service.TinInvTaskLinesCreate(Recount.INVT_TASK_ID, "U", "3", "admin")).Message)
    End Sub

    ''' <summary>A new inventory of depot 1 with one count order on the rack positions given, counted as given.</summary>
    Private Function CountedInventory(ParamArray Counts As KeyValuePair(Of Long, Decimal)()) As VIN_INVENTORIES_VO1
        ' State "PE" and two counts match the inventory of the count-order test, so the closing
        ' test can add a recount.
        Dim Inventory As New VIN_INVENTORIES_VO1 With {.INVT_NAME = "PRUEBA " & Guid.NewGuid.ToString("N"), .INVT_OWNER_ID = 1, .INVT_DEPOT_ID = 1, .INVT_STATE = "PE", .INVT_COUNTS = 2}
        Inventory.INVT_ID = Service.TinInventoriesSave(Inventory, "admin")
        ' A single count-1 order for admin, with one line per key given.
        Service.TinInvTaskLinesCreate(Service.TinInventoryTasksCreate(Inventory.INVT_ID, 1, "admin", "admin"), "U", String.Join(",", Counts.Select(Function(c) c.Key)), "admin")
        For Each Row In Service.TinInvTaskLinesGetList(Inventory.INVT_ID)
            ' Each line gets the count paired with its location id. A duplicated key in Counts
            ' would make Single throw.
            Service.TinInvTaskLinesSetCount(Row.ITL_ID, Counts.Single(Function(c) c.Key = Row.ITL_LOCATION_ID).Value, "admin")
        Next
        Return Inventory
    End Function

    ''' <summary>Puts LPN0001's lines back as they were and takes the inventory out of the query test's count.</summary>
    Private Sub Restore(Inventory As VIN_INVENTORIES_VO1, Lines As List(Of VIN_LPNITEMS_VO4))
        ' Both the quantity and LPI_DELETED are written back, so every saved line returns to its
        ' seed values whatever the adjustment did to it.
        Using c As New ContextInventory
            For Each Row In Lines
                c.Database.ExecuteSqlCommand("UPDATE TIN_LPNITEMS SET LPI_QTY = :p0, LPI_DELETED = 'N' WHERE LPI_ID = :p1", Row.LPI_QTY, Row.LPI_ID)
            Next
            ' Marking the inventory deleted keeps the query test's count of three.
            c.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORIES SET INVT_DELETED = 'Y' WHERE INVT_ID = :p0", Inventory.INVT_ID)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAndAdjustLeavesTheLastCountOnTheLocation()
        ' PA-01-10-1 (id 1) holds LPN0001: 120 of SKU-1001 and 48 of SKU-1002.
        Dim Before = Service.VinLpnItemsVo4ListByLpnCode("LPN0001")
        ' Counting 160 against the system's 168 differs, so the recount takes this location.
        Dim Inventory = CountedInventory(New KeyValuePair(Of Long, Decimal)(1, 160))
        Try
            ' The recount (count 2) is the last count: 150 against 168.
            Service.TinInventoryTasksRecount(Inventory.INVT_ID, 1, "admin")
            ' The recount line is the one with INVT_TASK_COUNT 2.
            Service.TinInvTaskLinesSetCount(Service.TinInvTaskLinesGetList(Inventory.INVT_ID).Single(Function(o) o.INVT_TASK_COUNT = 2).ITL_ID, 150, "admin")
            ' Close-and-adjust returns 1 here. The location then holds 150: 168 minus a loss of
            ' 18.
            Assert.Equal(1L, Service.TinInventoriesCloseAndAdjust(Inventory.INVT_ID, "admin"))
            Assert.Equal(150D, Service.VinLpnItemsVo4ListByLpnCode("LPN0001").Sum(Function(o) o.LPI_QTY))
            ' The loss comes off the first line.
            Assert.Equal(Line("LPN0001", "SKU-1002").LPI_QTY, Before.Single(Function(o) o.MAI_SKU = "SKU-1002").LPI_QTY)
            Assert.Equal("CE", Service.TinInventoriesGetByKey(Inventory.INVT_ID).INVT_STATE)
            ' The state is "CE" after closing, and a second close is refused as closed.
            Assert.Contains("cerrado", Assert.ThrowsAny(Of Exception)(Function() Service.TinInventoriesCloseAndAdjust(Inventory.INVT_ID, "admin")).Message)
        Finally
            Restore(Inventory, Before)
        End Try
    End Sub

    <Fact>
    Public Sub CloseAndAdjustRefusesAGainWhereNoLineCanTakeIt()
        ' PB-01-10-1 (id 3) holds no LPN, so a count of 5 there names no item: nothing is adjusted or closed.
        Dim Before = Service.VinLpnItemsVo4ListByLpnCode("LPN0001")
        ' There is no recount, so the first count is the last count for both locations. Location
        ' 1's loss of 18 would be adjustable, but location 3's gain of 5 cannot be placed.
        Dim Inventory = CountedInventory(New KeyValuePair(Of Long, Decimal)(1, 150), New KeyValuePair(Of Long, Decimal)(3, 5))
        Try
            ' The message names the location that blocks the close. Location 1's quantities and
            ' the "PE" state stay as they were, so the close is all or nothing.
            Assert.Contains("PB-01-10-1", Assert.ThrowsAny(Of Exception)(Function() Service.TinInventoriesCloseAndAdjust(Inventory.INVT_ID, "admin")).Message)
            Assert.Equal(Before.Sum(Function(o) o.LPI_QTY), Service.VinLpnItemsVo4ListByLpnCode("LPN0001").Sum(Function(o) o.LPI_QTY))
            Assert.Equal("PE", Service.TinInventoriesGetByKey(Inventory.INVT_ID).INVT_STATE)
        Finally
            Restore(Inventory, Before)
        End Try
    End Sub

    <Fact>
    Public Sub ItemSearchFiltersBySkuAndTypeAsTheSearchFormAsks()
        ' The form passes Deleted "N" after the price; it must not land in the DAO's price.
        Dim Found = Service.TmtItemsGetByFilter(1, 0, 50, "MAI_SKU Ascending", "sku-1", "", 0, 0D, "N", Nothing)
        ' The lowercase "sku-1" matches both SKUs, so the SKU filter ignores case.
        Assert.Equal({"SKU-1001", "SKU-1002"}, Found.Select(Function(o) o.MAI_SKU).ToArray)
        Assert.Equal(2L, Service.TmtItemsGetCountByFilter(1, "sku-1", "", 0, 0D, "N", Nothing))
        ' The name "leche" with item type 2 finds the one item, SKU-2001.
        Assert.Equal("SKU-2001", Service.TmtItemsGetByFilter(1, 0, 50, "MAI_SKU Ascending", "", "leche", 2, 0D, "N", Nothing).Single.MAI_SKU)
        ' No "sku-1" item is of type 2, so combining the filters leaves nothing.
        Assert.Empty(Service.TmtItemsGetByFilter(1, 0, 50, "MAI_SKU Ascending", "sku-1", "", 2, 0D, "N", Nothing))
    End Sub

End Class

''' <summary>002's windows and the label printer, as their callers use them.</summary>
Public Class InventoryFormsTests

    Private ReadOnly Service As IServiceInventory = New ServiceInventory

    ''' <summary>
    ''' A security context logged in as admin, with city, plant, depot and owner all set to id 1, as
    ''' the forms expect.
    ''' </summary>
    Private Shared Function LoggedIn() As SecurityContext
        Dim ctx As New SecurityContext
        ctx.Login("admin", "admin", New TMT_CITIES With {.CIT_ID = 1}, New TMT_PLANTS With {.PLT_ID = 1},
                  New TMT_DEPOTS With {.DPT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
        Return ctx
    End Function

    <Fact>
    Public Sub ItemSearchOpenedWithTheOwnerIdReturnsEveryPickedItem()
        ' As 008's inbound order lines open it: FindTmtItemsForm(ctx, ctx.Owner.OWN_ID).
        Dim Form As New PriveRel.FindTmtItemsForm(LoggedIn(), 1L)
        ' ShowDialog blocks, so the test drives the form from its Shown handler on the UI thread.
        ' The loop pumps messages for up to 20 seconds until search is enabled, because
        ' PerformClick does nothing on a disabled button.
        AddHandler Form.Shown, Sub()
                                   Dim Wait = Stopwatch.StartNew
                                   While Not Form.BtnSearch.Enabled AndAlso Wait.ElapsedMilliseconds < 20000
                                       Application.DoEvents()
                                   End While
                                   Form.TxtSku.Text = "sku-1"
                                   Form.BtnSearch.PerformClick()
                                   Form.DataGridView1.SelectAll()
                                   Form.BtnSelect.PerformClick()
                                   ' With nothing found the dialog stays open: close it so the test fails instead of waiting.
                                   If Form.Visible Then Form.Close()
                               End Sub
        ' This form's ShowDialog returns the picked items rather than only a dialog result.
        Dim Picked As List(Of VMT_ITEMS_VO1) = Form.ShowDialog()
        Assert.Equal(DialogResult.OK, Form.DialogResult)
        ' The picked SKUs are sorted first, since the grid's order is not part of the check.
        Assert.Equal({"SKU-1001", "SKU-1002"}, Picked.Select(Function(o) o.MAI_SKU).OrderBy(Function(s) s).ToArray)
    End Sub

    <Fact>
    Public Sub InventoryQueryShowsDeletedOnlyUnderShowDeletedAndSortsFromOrder()
        Dim Name = "BORRADO " & Guid.NewGuid.ToString("N")
        ' A one-count inventory with a GUID name, so only this record can match the search.
        Dim Id = Service.TinInventoriesSave(New VIN_INVENTORIES_VO1 With {.INVT_NAME = Name, .INVT_OWNER_ID = 1, .INVT_DEPOT_ID = 1, .INVT_STATE = "PE", .INVT_COUNTS = 1}, "admin")
        Using c As New ContextInventory
            c.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORIES SET INVT_DELETED = 'Y' WHERE INVT_ID = :p0", Id)
        End Using
        Dim Form As New QueryTinInventories(LoggedIn())
        ' Grid row counts are taken at three points: after the search, after showing deleted rows
        ' and after sorting. The expected counts are 0, 1 and 1.
        Dim Rows As New List(Of Integer)
        Dim Sorted As SortOrder
        AddHandler Form.Shown, Sub()
                                   Dim Wait = Stopwatch.StartNew
                                   ' Waits until the grid has its columns before the header text
                                   ' and the columns are used.
                                   While Form.DataGridView1.Columns.Count = 0 AndAlso Wait.ElapsedMilliseconds < 20000
                                       Application.DoEvents()
                                   End While
                                   Form.TxtDescription.Text = Name
                                   Form.BtnSearch.PerformClick()
                                   Rows.Add(Form.DataGridView1.Rows.Count)
                                   Form.ShowDeletedToolStripMenuItem.PerformClick()
                                   Rows.Add(Form.DataGridView1.Rows.Count)
                                   ' View > Order lists the shown columns; the name's entry sorts by it.
                                   Form.TlsView.ShowDropDown()
                                   ' The Order entry is picked by matching the INVT_NAME column's
                                   ' header text, so the menu item and the column must stay in
                                   ' step.
                                   Form.OrdenarToolStripMenuItem1.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = Form.DataGridView1.Columns("INVT_NAME").HeaderText).PerformClick()
                                   ' The sort glyph is read before Close, while the form is still
                                   ' alive.
                                   Sorted = Form.DataGridView1.Columns("INVT_NAME").HeaderCell.SortGlyphDirection
                                   Rows.Add(Form.DataGridView1.Rows.Count)
                                   Form.Close()
                               End Sub
        Form.ShowDialog()
        Assert.Equal({0, 1, 1}, Rows)
        Assert.Equal(SortOrder.Ascending, Sorted)
    End Sub

    <Fact>
    Public Sub PositionPickerFiltersByLaneStateAndPairColumns()
        ' "Sel" leaves a filter at Nothing, as SelectPositionForm sends it.
        Dim Codes = Function(Lane As Long, PairOdd As String, State As String) Service.TlyRackPositionsByFilter(1, 0, 50, "RCP_CODE Ascending", 0, Lane, 0, 0, PairOdd, 0, Nothing, State).Select(Function(o) o.RCP_CODE).ToArray
        Assert.Equal({"PA-01-10-1", "PA-02-10-1"}, Codes(1, Nothing, Nothing))
        ' "P" keeps the even columns, so PA-02-10-1 remains.
        Assert.Equal({"PA-02-10-1"}, Codes(0, "P", Nothing))
        Assert.Equal({"PB-01-10-1"}, Codes(0, Nothing, "BL"))
        Assert.Equal(3L, Service.TlyRackPositionsCountByFilter(1))
        ' The lane list begins with the "Sel" entry before the seeded lanes.
        Assert.Equal({"Sel", "PASILLO A", "PASILLO B"}, Service.TlyLanesGetCList(1).Select(Function(o) o.LAN_DESCRIPTION).ToArray)
    End Sub

    <Fact>
    Public Sub LabelsGoRawToTheUsersDefaultPrinter()
        ' When lpstat does not report the ETIQUETAS queue, the script beside the tests creates it.
        ' The test waits up to 60 seconds for the script.
        If Not QueueReady() Then
            Process.Start("bash", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "tests", "002_SWInventory", "cups-queue.sh")).WaitForExit(60000)
        End If
        Dim Printer = Service.TmtPrintersGetByUser(1, "admin")
        ' Only admin has a default printer, so operador gets Nothing.
        Assert.Null(Service.TmtPrintersGetByUser(1, "operador"))
        ' As GenerateTinLpnsForm prints: the labels of the generated keys, one file each.
        Dim Keys = Service.TinLpnsGenerate(1, 1, "PL", 2, "admin")
        Dim Labels = Service.GetPlatformLabels(1, Keys)
        ' In each label, the fourth carriage-return-separated line holds the LPN code from
        ' character 15 on. The labels therefore match the generated keys one for one and in order.
        Assert.Equal(Keys.Split(","c).Select(Function(k) Service.VinLpnsVo6GetByKey(CLng(k)).LPN_CODE), Labels.Select(Function(l) l.Split(vbCr)(3).Substring(15)))
        Dim Label = Path.GetTempFileName()
        Dim Dpl = Labels.Last
        File.WriteAllText(Label, Dpl)
        Assert.True(SWInventory.RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, Label))
        ' The queue is expected to write each job to a .prn file in /var/tmp named after the
        ' printer.
        Dim Printed = "/var/tmp/" & Printer.PRT_NAME & ".prn"
        Dim Wait = Stopwatch.StartNew
        ' Printing finishes on its own schedule, so the file is polled every 200 ms for up to 15
        ' seconds until it holds the whole label.
        While Not (File.Exists(Printed) AndAlso File.ReadAllText(Printed) = Dpl) AndAlso Wait.ElapsedMilliseconds < 15000
            Threading.Thread.Sleep(200)
        End While
        Assert.Equal(Dpl, File.ReadAllText(Printed))
        ' A printer name that does not exist raises InvalidOperationException rather than
        ' returning False.
        Assert.Throws(Of InvalidOperationException)(Function() SWInventory.RawPrinterHelper.SendFileToPrinter("NO_EXISTE", Label))
    End Sub

    Private Shared Function QueueReady() As Boolean
        ' An exit code of 0 from "lpstat -p" means the queue exists. Both output streams are
        ' redirected so nothing reaches the test console.
        Using P = Process.Start(New ProcessStartInfo("lpstat", "-p ETIQUETAS") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            P.WaitForExit()
            Return P.ExitCode = 0
        End Using
    End Function

End Class
