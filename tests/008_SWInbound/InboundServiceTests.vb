Imports SWInbound

''' <summary>008's service and DAOs on ContextInbound, on the MariaDB database of database/create.sh
''' (seed 050_inbound.sql: owner 1, depot 1, providers 1-2, inbound types 1-3, orders 1-3).</summary>
Public Class InboundServiceTests

    ''' <summary>
    ''' The service holds no state of its own here: every test reads back through it what the DAOs
    ''' or other service calls saved.
    ''' </summary>
    Private ReadOnly Service As IServiceInbound = New ServiceInbound

    ''' <summary>Creates an order of provider 2 with one line per (item, quantity), as the create form
    ''' does: the header id reserved first, the lines staged against it, one SaveChanges.</summary>
    Private Function NewOrder(Order As String, InboundTypeId As Long, ParamArray Lines As Decimal()) As Long
        ' Both DAOs share one context, so the header and its lines reach the database in the
        ' single SaveChanges below, or none of them does.
        Using c As New ContextInbound
            Dim Orders As New TibInboundOrdersDao(c), LinesDao As New TibInboundOrderLinesDao(c)
            ' The id comes from GetUID before anything is staged, so the lines can point at the
            ' header even though the header is created after them.
            Dim o As New TIB_INBOUND_ORDERS With {.IBO_ID = Orders.GetUID(), .IBO_OWNER_ID = 1, .IBO_DEPOT_ID = 1, .IBO_ORDER = Order, .IBO_STATE = "PE",
                .IBO_ORDER_DATE = #2026-03-01#, .IBO_SERVICE_DATE = #2026-03-02#, .IBO_PROVIDER_ID = 2, .IBO_INBOUNDTYPE_ID = InboundTypeId, .IBO_NOTE = "PRUEBA"}
            For i = 0 To Lines.Length - 1
                ' Item ids follow the position of each quantity. NewOrder(Tag, 1, 10, 5) gives
                ' item 1 with quantity 10 and item 2 with quantity 5. Those read back as SKU-1001
                ' and SKU-1002 with a total of 15.
                LinesDao.Create(New TIB_INBOUND_ORDERLINES With {.IOL_INORDER_ID = o.IBO_ID, .IOL_ITEM_ID = i + 1, .IOL_UOM_ID = 1, .IOL_QTY = Lines(i), .IOL_PACKAGING = 12, .IOL_STATE = "A"}, "admin")
            Next
            Orders.Create(o, "admin")
            c.SaveChanges()
            Return o.IBO_ID
        End Using
    End Function

    ''' <summary>
    ''' The tick count makes the order numbers of each test instance differ from those left by
    ''' earlier runs, since the tests never delete what they create.
    ''' </summary>
    Private ReadOnly Tag As String = "T" & Now.Ticks

    ''' <summary>
    ''' The order filter matches on part of the text, as the count of 2 for Tag with "-A" and "-B"
    ''' shows. SingleOrDefault returns Nothing when no order matches and throws when more than one
    ''' does, so each call must name exactly one order.
    ''' </summary>
    Private Function Find(Order As String) As VIB_INBOUND_ORDERS_VO1
        Return Service.TibInboundOrdersGetList(1, 1, Order, 0, "", Nothing, 0, Nothing, Nothing, 0, 0, Nothing).SingleOrDefault
    End Function

    <Fact>
    Public Sub CreateOrderWithLinesIsListedWithItsTotals()
        ' Taking the lower bound a second early allows for the database clock and the test clock
        ' not ticking together.
        Dim Before = Now.AddSeconds(-1)
        Dim Id = NewOrder(Tag, 1, 10, 5)
        Dim Row = Find(Tag)
        ' Util.GetCurrentDate gives the database's date with its time of day, as Oracle's CURRENT_DATE does.
        Assert.InRange(Row.IBO_CREATED_ON, Before, Now.AddSeconds(1))
        ' IBO_LINES counts the two lines and IBO_QTY sums them: 10 + 5 = 15.
        Assert.Equal({Id, 2L, 15D}, {Row.IBO_ID, Row.IBO_LINES.Value, Row.IBO_QTY.Value})
        Assert.Equal({"LACTEOS DEL CAMPO", "PENDIENTE", "admin", "N"}, {Row.PRV_NAME, Row.IOS_DESCRIPTION, Row.IBO_CREATED_BY, Row.IBO_INTERFACE})
        Assert.Equal({"SKU-1001", "SKU-1002"}, Service.TibInboundOrderLinesGetListVO1(Id, 0, 0, Nothing).Select(Function(l) l.MAI_SKU).ToArray)
        Assert.Equal(2L, Service.TibInboundOrderLinesGetListVO1Count(Id))
    End Sub

    <Fact>
    Public Sub QueryFiltersByEachFieldAndCountsTheSameRows()
        ' The two orders differ only in inbound type: -A is type 1 and -B is type 2.
        NewOrder(Tag & "-A", 1, 1) : NewOrder(Tag & "-B", 2, 1)
        Assert.Equal(2L, Service.TibInboundOrdersCountGetList(1, 1, Tag, 0, "", Nothing, 0))
        ' Both orders have provider 2, state PE and service date 2026-03-02, and both notes begin
        ' with "PRUE". So only the arguments at the end, where -B alone has type 2, narrow the
        ' list to -B.
        Assert.Equal({Tag & "-B"}, Service.TibInboundOrdersGetList(1, 1, Tag, 2, "PE", #2026-03-02#, 0, Nothing, Nothing, 0, 50, "IBO_ORDER Ascending", 2, "PRUE").Select(Function(o) o.IBO_ORDER).ToArray)
        ' The extra argument 1 leaves one of the two tag orders, the one created with inbound type
        ' 1.
        Assert.Equal(1L, Service.TibInboundOrdersCountGetList(1, 1, Tag, 0, "", Nothing, 0, 1, Nothing, Nothing, Nothing))
        ' The seed orders: provider 1 has orders 1 and 3; state CO only 3; depot 2 none.
        Assert.Equal({3L, 1L}, Service.TibInboundOrdersGetList(1, 1, "REC-000", 1, "", Nothing, 0, Nothing, Nothing, 0, 50, Nothing).Select(Function(o) o.IBO_ID).ToArray)
        Assert.Equal(1L, Service.TibInboundOrdersCountGetList(1, 1, "", 0, "CO", Nothing, 0))
        Assert.Equal(0L, Service.TibInboundOrdersCountGetList(1, 2, "", 0, "", Nothing, 0))
    End Sub

    <Fact>
    Public Sub EditOrderSavesHeaderAndLineAndBumpsTheVersion()
        Dim Id = NewOrder(Tag, 1, 10)
        Using c As New ContextInbound
            Dim Dao As New TibInboundOrdersDao(c)
            ' GetByKey needs owner, depot and id together, so the same id under depot 2 finds
            ' nothing.
            Dim o = Dao.GetByKey(1, 1, Id)
            o.IBO_NOTE = "EDITADA"
            ' Update stamps the user as the modifier. The line below is changed on the tracked
            ' entity directly, and one SaveChanges writes both changes.
            Dao.Update(o, "operador")
            c.TIB_INBOUND_ORDERLINES.First(Function(l) l.IOL_INORDER_ID = Id).IOL_QTY = 30
            c.SaveChanges()
        End Using
        Dim Row = Find(Tag)
        Assert.Equal({"EDITADA", "operador"}, {Row.IBO_NOTE, Row.IBO_MODIFIED_BY})
        ' One update takes the version from 1 to 2. The order's single line now holds its whole
        ' quantity of 30.
        Assert.Equal({2L, 30L}, {Row.IBO_VERSION, CLng(Row.IBO_QTY)})
        Assert.Null(New TibInboundOrdersDao(New ContextInbound).GetByKey(1, 2, Id))
    End Sub

    <Fact>
    Public Sub DeleteOrderAndLineHidesThemFromTheLists()
        Dim Id = NewOrder(Tag, 1, 10, 5)
        Using c As New ContextInbound
            ' The line is found through the context by its order id, and the DAO deletes it by its
            ' own IOL_ID. The order keeps its other line, so IBO_LINES falls from 2 to 1.
            Call New TibInboundOrderLinesDao(c).Delete(c.TIB_INBOUND_ORDERLINES.First(Function(l) l.IOL_INORDER_ID = Id).IOL_ID, "admin")
            c.SaveChanges()
        End Using
        Assert.Equal(1L, Find(Tag).IBO_LINES)
        ' After the order itself is deleted, neither the list nor GetByKey returns it.
        Service.TibInboundOrdersDeleted(Id, "admin")
        Assert.Null(Find(Tag))
        Assert.Null(New TibInboundOrdersDao(New ContextInbound).GetByKey(1, 1, Id))
    End Sub

    <Fact>
    Public Sub UnfillThenEnableMovesOnlyOrdersInTheRightState()
        Dim A = NewOrder(Tag & "-A", 1, 1), B = NewOrder(Tag & "-B", 1, 1)
        ' The first element counts the orders that changed state and the second lists the ones
        ' that did not. A and B move, giving "2". Seed order 3, already in state CO, stays and is
        ' returned as "3".
        Assert.Equal({"2", "3"}, Service.SpUnfilledOrders(1, 1, A & "," & B & ",3", "admin"))
        Assert.Equal("DESATENDIDA", Find(Tag & "-A").IOS_DESCRIPTION)
        ' Enabling only A gives {"1", ""}: one order moved and none left out. A goes back to PE,
        ' while B stays UF.
        Assert.Equal({"1", ""}, Service.SpEnabledOrders(1, 1, A.ToString, "admin"))
        Assert.Equal({"PE", "UF"}, {Find(Tag & "-A").IBO_STATE, Find(Tag & "-B").IBO_STATE})
        ' Another depot's call changes nothing.
        Assert.Equal({"0", B.ToString}, Service.SpEnabledOrders(1, 2, B.ToString, "admin"))
    End Sub

    <Fact>
    Public Sub CopyMakesAPendingOrderWithTheLinesAndTheRoot()
        Dim Id = NewOrder(Tag, 2, 7, 3)
        ' The source is unfilled first, so the PE filter below finds only the copy.
        Service.SpUnfilledOrders(1, 1, Id.ToString, "admin")
        Dim NewId = Service.TibInboundOrdersCopy(Id, "operador")
        Dim Copies = Service.TibInboundOrdersGetList(1, 1, Tag, 0, "PE", Nothing, 0, Nothing, Nothing, 0, 0, Nothing)
        Assert.Equal({NewId}, Copies.Select(Function(o) o.IBO_ID).ToArray)
        ' The copy points back at its source through IBO_ROOT_ID. It carries both lines, 7 + 3 =
        ' 10.
        Assert.Equal({Id, 2L, 10L}, {Copies(0).IBO_ROOT_ID.Value, Copies(0).IBO_LINES.Value, CLng(Copies(0).IBO_QTY)})
        ' An id with no order returns -1 instead of a new id.
        Assert.Equal(-1L, Service.TibInboundOrdersCopy(987654, "operador"))
    End Sub

    <Fact>
    Public Sub InterfaceFlagIsSavedWithItsDate()
        Dim Id = NewOrder(Tag, 1, 1)
        Dim t As New DataTable
        t.Columns.Add("IBO_ID", GetType(Long)) : t.Columns.Add("IBO_INTERFACE", GetType(String))
        ' Rows.Add returns the new DataRow, which is passed as the row to update. The row carries
        ' the id and the flag in the two columns defined above.
        Service.TibInboundOrdersUpdInterface(t.Rows.Add(Id, "Y"), "admin")
        Dim Row = Find(Tag)
        Assert.Equal("Y", Row.IBO_INTERFACE)
        Assert.NotNull(Row.IBO_INTERFACE_DATE)
    End Sub

    <Fact>
    Public Sub OrderLabelsAreOnePerLineOrQtyOfOneItem()
        Dim Id = NewOrder(Tag, 1, 10, 5)
        Dim All = Service.sp_label_inboundorder(1, 1, Id, 0, 0, "admin")
        ' Labels are separated by ChrW(2), so the number of pieces minus one is the label count.
        ' With 0 and 0, one label is made per line: 2 here.
        Assert.Equal(2, All.Split(ChrW(2)).Length - 1)
        Assert.Contains("SKU-1002", All)
        ' Passing item 2 and quantity 3 prints three labels of that item alone.
        Dim Item = Service.sp_label_inboundorder(1, 1, Id, 2, 3, "admin")
        Assert.Equal(3, Item.Split(ChrW(2)).Length - 1)
        Assert.DoesNotContain("SKU-1001", Item)
        Assert.Equal("", Service.sp_label_inboundorder(1, 2, Id, 0, 0, "admin"))
    End Sub

    <Fact>
    Public Sub InboundTypeListsAndFlagsFollowOwnerDepotAndState()
        Dim Types = Service.TmtInboundTypesGetCList(1, 1)
        ' The list starts with a "-" placeholder whose id is 0, followed by the types of owner 1
        ' and depot 1.
        Assert.Equal({"-", "COMPRA NACIONAL", "DEVOLUCION"}, Types.Select(Function(t) t.IBT_DESCRIPTION).ToArray)
        Assert.Equal(0L, Types(0).IBT_ID)
        Dim Dao As New TmtInboundTypesDao(New ContextInbound)
        Dim Lot = Dao.GetCList3(1, 1, 1), Serial = Dao.GetCList3(1, 1, 2)
        Assert.Equal({"Y", "Y", "N", "N"}, {Lot.IBT_LOT, Lot.IBT_EXPIRY_DATE, Lot.IBT_CREATED_DATE, Lot.IBT_SERIAL})
        Assert.Equal({"N", "N", "N", "Y"}, {Serial.IBT_LOT, Serial.IBT_EXPIRY_DATE, Serial.IBT_CREATED_DATE, Serial.IBT_SERIAL})
        ' The type exists only under depot 1, so asking for it under depot 2 returns Nothing.
        Assert.Null(Dao.GetCList3(1, 2, 1))
    End Sub

    <Fact>
    Public Sub StatesProvidersLabelRightAndPrinterForTheForms()
        ' The state list opens with an empty code ahead of the sorted codes.
        Assert.Equal({"", "CO", "PE", "PR", "UF"}, Service.TibInboundOrdersGetStates().Select(Function(s) s.TIB_CODE).ToArray)
        ' The name filter ignores case, so "lacteos" finds "LACTEOS DEL CAMPO". The second call
        ' filters on the other field, by "900100".
        Assert.Equal({"LACTEOS DEL CAMPO"}, Service.TmtProvidersGetList(1, "", "lacteos").Select(Function(p) p.PRV_NAME).ToArray)
        Assert.Equal({1L}, Service.TmtProvidersGetList(1, "900100", "").Select(Function(p) p.PRV_ID).ToArray)
        ' Resources and printers depend on the user. Only admin has the label printing resource
        ' and a printer assigned.
        Assert.Contains("InboundOrdersPrintLabels", Service.TscResourcesByUserList("admin"))
        Assert.DoesNotContain("InboundOrdersPrintLabels", Service.TscResourcesByUserList("operador"))
        Assert.Equal("ETIQUETAS", Service.TmtPrintersGetByUser(1, "admin").PRT_NAME)
        Assert.Null(Service.TmtPrintersGetByUser(1, "operador"))
    End Sub
End Class
