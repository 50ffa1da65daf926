Imports DalvaTro

''' <summary>010's report services and DAOs on ContextReports, on the MariaDB database of
''' database/create.sh (seeds 040_inventory.sql and 060_reports.sql: owner 1, depot 1).</summary>
Public Class ReportsTests
    Implements IDisposable

    ''' <summary>
    ''' Built anew for each test, since xUnit makes one class instance per test.
    ''' </summary>
    Private ReadOnly Service As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Initialised before the constructor body changes the directory, so it holds the runner's
    ''' directory; Dispose puts it back.
    ''' </summary>
    Private ReadOnly Cwd As String = Directory.GetCurrentDirectory()

    Public Sub New()
        ' The language file (My.Resources.langFile) is a path relative to the program folder.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(Cwd)
    End Sub

    ''' <summary>
    ''' Public and NonPublic together, so the same flags find a member whichever way the form
    ''' declares it.
    ''' </summary>
    Private Shared ReadOnly Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>
    ''' Each call makes and logs in a new context: admin on city 1, plant 1, depot 1 and owner 1.
    ''' </summary>
    Private Shared Function Login() As FensaLia.SecurityContext
        Dim Ctx As New FensaLia.SecurityContext()
        Ctx.Login("admin", "admin", New FensaLia.TMT_CITIES With {.CIT_ID = 1}, New FensaLia.TMT_PLANTS With {.PLT_ID = 1},
                  New FensaLia.TMT_DEPOTS With {.DPT_ID = 1}, New FensaLia.TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
        Return Ctx
    End Function

    ''' <summary>Opens a report screen as the menu does, lets its lists load, sets its filter boxes
    ''' (found by name), runs its search and gives the rows it handed the viewer as DataSet1.</summary>
    Private Shared Function Search(Screen As Type, Filters As Action(Of Func(Of String, Object))) As IEnumerable
        ' The screen is built through its constructor that takes a security context.
        Using f As Form = Activator.CreateInstance(Screen, Login())
            f.Show()
            ' Two seconds of message handling let the screen load its lists before the filters are
            ' set.
            Dim t = Now.AddSeconds(2)
            While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
            ' Filters gets a lookup that finds a control by name among all nested controls and
            ' takes the first match. An unknown name fails on the index.
            Filters(Function(Name) f.Controls.Find(Name, True)(0))
            f.GetType().GetMethod("RefreshReport", Flags).Invoke(f, Nothing)
            ' Returns the object bound as DataSet1. Callers cast it to the List type the screen
            ' bound, and it stays readable after the form is disposed.
            Return CType(f.Controls.Find("ReportViewer1", True)(0), Microsoft.Reporting.WinForms.ReportViewer).LocalReport.DataSources("DataSet1").Value
        End Using
    End Function

    <Fact>
    Public Sub SummaryInsurancesByOwnerDepotAndDates()
        ' Both seeded summaries fall in the two-day range, ordered by id.
        Assert.Equal({1L, 2L}, Service.TinSummaryInsurancesGetList(1, 1, #12/1/2026#, #12/2/2026#).Select(Function(o) o.SMI_ID).ToArray)
        ' InsurancesForm's query takes the day after the last one shown, exclusive.
        Dim ByQuery As List(Of TIN_SUMMARY_INSURANCES) = Service.TinInsurancesGetList(1, 1, #12/1/2026#, #12/3/2026#)
        Assert.Equal({1L, 2L}, ByQuery.Select(Function(o) o.SMI_ID).ToArray)
    End Sub

    <Fact>
    Public Sub VolumeHistoryPerDayAndPerSku()
        Dim Days = Service.TinSummaryM3GetList(1, 1, #12/1/2026#, #12/2/2026#)
        ' One row per day, in day order, holding the depot quantities 150 and 148.
        Assert.Equal({150D, 148D}, Days.Select(Function(o) o.CANTIDAD_BODEGA).ToArray)
        Dim Skus = Service.VIN_INTENTORY_HISTORY_VOLUME_V2GetList(1, 1, #12/2/2026#, #12/2/2026#)
        Assert.Equal({"SKU-1001", "SKU-1002"}, Skus.Select(Function(o) o.SKU).ToArray)
    End Sub

    <Fact>
    Public Sub VolumeBySkuScreenOfTodayAloneCountsOneDay()
        Dim Ctx = Login()
        ' The Answer timer is disposed together with the form at the end of the Using.
        Using f As New InventoryTotalM3FormBySKU(Ctx), Answer As New Timer With {.Interval = 100}
            ' A failed report shows its error in a message box, closed here.
            AddHandler Answer.Tick, Sub()
                                        For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                            m.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            Answer.Start()
            f.Show()
            ' Both pickers start on today.
            f.RefreshReport(New List(Of VIN_INTENTORY_HISTORY_VOLUME_V2))
            Dim Viewer = CType(f.Controls.Find("ReportViewer1", True)(0), Microsoft.Reporting.WinForms.ReportViewer)
            ' The rendered bytes are read as UTF-8 text lines of name,value. ParamCantidadDias
            ' must be 1, because a start and end on the same day count as one day.
            Assert.Contains("ParamCantidadDias,1", Text.Encoding.UTF8.GetString(Viewer.LocalReport.Render("PDF")).Split({vbCrLf}, StringSplitOptions.None))
            ' Logged out (no owner, no depot), Buscar gives the report with its sample names.
            Ctx.Logout() : CType(f.Controls.Find("BtnSearch", True)(0), Button).PerformClick()
            Assert.Contains("DptNameLbl,Bogotá - Cali - Medellín" & vbCrLf, Text.Encoding.UTF8.GetString(Viewer.LocalReport.Render("PDF")))
        End Using
    End Sub

    <Fact>
    Public Sub KardexBySkuReasonAndDates()
        ' The lowercase sku-1001 still finds SKU-1001's movements, and the lowercase description
        ' below does the same, so both filters ignore case.
        Assert.Equal({1L, 2L}, Service.VinKardexVo1GetByFilter(1, Sku:="sku-1001").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({2L}, Service.VinKardexVo1GetByFilter(1, Reason:="OU").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({1L, 2L}, Service.VinKardexVo1GetByFilter(1, Description:="tornillo").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({1L, 3L}, Service.VinKardexVo1GetByFilter(1, FilterDate:=True, DateBegin:=#11/20/2026#, DateEnd:=#11/21/2026#).Select(Function(o) o.KAR_ID).ToArray)
        ' The classification is the item's: only SKU-1002's movement is of class A.
        Using c As New ContextReports
            ' The change is undone in Finally, so later tests see NULL again even when the
            ' assertion fails.
            c.Database.ExecuteSqlCommand("UPDATE TMT_ITEMS SET MAI_SLOTTING_CLASSIFICATION = 'A' WHERE MAI_ID = 2")
            Try
                Assert.Equal({3L}, Service.VinKardexVo1GetByFilter(1, Clasification:="A").Select(Function(o) o.KAR_ID).ToArray)
            Finally
                c.Database.ExecuteSqlCommand("UPDATE TMT_ITEMS SET MAI_SLOTTING_CLASSIFICATION = NULL WHERE MAI_ID = 2")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub KardexScreenWithEmptyBoxesKeepsTheMovementsThatCarryALot()
        Using c As New ContextReports
            ' Movement 2 gets a lot while movement 1 keeps none. With the lot box left empty, both
            ' must come back.
            c.Database.ExecuteSqlCommand("UPDATE TIN_KARDEX SET KAR_LOT = 'L2611' WHERE KAR_ID = 2")
            Try
                Dim Rows As List(Of VIN_KARDEX_VO1) = Search(GetType(KardexForm), Sub(Ctl)
                                                                                             ' The dates filter is switched off, so only the SKU
                                                                                             ' box narrows the rows.
                                                                                             Ctl("ChkDates").Checked = False
                                                                                             Ctl("TxtSku").Text = "SKU-1001"
                                                                                         End Sub)
                Assert.Equal({1L, 2L}, Rows.Select(Function(o) o.KAR_ID).ToArray)
            Finally
                c.Database.ExecuteSqlCommand("UPDATE TIN_KARDEX SET KAR_LOT = NULL WHERE KAR_ID = 2")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InventoryItemsPageAndCount()
        ' Arguments 0 and 2 give the first two rows, sorted by SKU descending: SKU-2001, then
        ' SKU-1002.
        Dim Page = Service.VinInventoryItemsGetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 2, "MAI_SKU Descending")
        Assert.Equal({"SKU-2001", "SKU-1002"}, Page.Select(Function(o) o.MAI_SKU).ToArray)
        ' The count ignores the paging and counts all 5 items.
        Assert.Equal(5L, Service.VinInventoryItemsGetCountList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 2))
        Assert.Equal(1L, Service.VinInventoryItemsGetCountList(1, 1, "SKU-1002", Nothing, Nothing, Nothing, Nothing))
        ' The classification is counted as the classification (no seeded item has one), not read as a number.
        Assert.Equal(0L, Service.VinInventoryItemsGetCountList(1, 1, Nothing, Nothing, Nothing, Nothing, "A"))
        ' Page(1) is SKU-1002's row.
        Assert.Equal(60D + 48D, Page(1).LPI_QTY.Value)
        ' The items' list and its count filter by the EAN13.
        Assert.Equal({"SKU-1002"}, Service.TmtItemsGetByFilter(1, 0, 0, Nothing, Ean13:="7701234500028").Select(Function(o) o.MAI_SKU).ToArray)
        ' The list and its count must agree on one item for the same EAN13.
        Assert.Equal(1L, Service.TmtItemsGetCountByFilter(1, Ean13:="7701234500028"))
    End Sub

    <Fact>
    Public Sub SkuScreenFiltersByTheTypedEan13()
        Using f As New InventorySkuForm(Login())
            f.Show()
            Dim t = Now.AddSeconds(2)
            While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
            f.Controls.Find("TxtEan13", True)(0).Text = "7701234500028"
            ' The screen's non-public Search is called with True. EstimatedRowCount must then be
            ' 1, the single matching row.
            f.GetType().GetMethod("Search", Flags).Invoke(f, {True})
            Dim Grid = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
            Assert.Equal({"SKU-1002"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VIN_INVENTORY_ITEMS_VO1).MAI_SKU).ToArray)
            Assert.Equal(1L, f.GetType().GetField("EstimatedRowCount", Flags).GetValue(f))
        End Using
    End Sub

    <Fact>
    Public Sub PalletStockAtTheEndOfADay()
        ' Only movements up to the day count; a rack position reads lane-column-height, the second unit is the item's.
        Dim Rows = Service.VinLpnContentInventoryGetListVO1(1, 1, #12/1/2026#)
        Assert.Equal({"LPN0101"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Equal({"PA-2-10", "CAJA"}, {Rows(0).LPN_LOCATION, Rows(0).UOM_SC})
        Assert.Equal({2.5D, 4800D}, {Rows(0).LPI_QTY_SC.Value, Rows(0).MAI_TOTAL_PRICE.Value})
        ' Days in stock run from the line's creation (1 December) to today.
        Assert.Equal(CDec((Today - #12/1/2026#).Days), Rows(0).LPI_DAYS.Value)
        ' On the next day two pallets stand. Their locations are sorted, so the check does not
        ' depend on row order.
        Assert.Equal({"MUELLE 1", "PA-2-10"}, Service.VinLpnContentInventoryGetListVO1(1, 1, #12/2/2026#).Select(Function(o) o.LPN_LOCATION).OrderBy(Function(l) l).ToArray)
    End Sub

    <Fact>
    Public Sub InventoryLocationsByRackAndBySku()
        Dim Rows = Service.VinInventoryLocationsGetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, Nothing, 2, 0, "P", 0, Nothing, 0, 0)
        Assert.Equal({"LPN0101", "LPN0002"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Equal("PA-2-10", Rows(0).LPN_LOCATION)
        ' Rows with no location are dropped before comparing.
        Assert.Equal({"MUELLE 1", "PA-1-10"}, Service.VinInventoryLocationsGetListBySkuId(1, 1, 1).Where(Function(o) o.LPN_LOCATION IsNot Nothing).Select(Function(o) o.LPN_LOCATION).ToArray)
    End Sub

    <Fact>
    Public Sub RackPositionsByStateAndTotals()
        Assert.Equal({"PB-01-10-1"}, Service.VlyRackPositionsVo2GetByFilter(1, BLState:=True).Select(Function(o) o.RCP_CODE).ToArray)
        Dim Totals = Service.VlyRackPositionsVo2GetTotalByState(1)
        Assert.Equal({"BL", "DO"}, Totals.Select(Function(o) o.RCP_STATE).ToArray)
        ' Other parts' tests may add free positions: the total agrees with the state filter.
        Assert.Equal({1D, Service.VlyRackPositionsVo2GetByFilter(1, DOState:=True).Count}, Totals.Select(Function(o) o.TOTAL).ToArray)
    End Sub

    <Fact>
    Public Sub LpnBookingsByTypeAndDates()
        ' Type O with this date range gives only LPN0101's booking, while type T below gives none.
        Dim Rows = Service.VinLpnBookingGetByFilter(1, 1, "", "", "O", Nothing, #12/2/2026#, #12/3/2026#, Nothing, "", True)
        Assert.Equal({"LPN0101"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Empty(Service.VinLpnBookingGetByFilter(1, 1, "", "", "T", Nothing, Nothing, Nothing, Nothing, ""))
    End Sub

    <Fact>
    Public Sub LpnBookingScreenTakesTheOrderNumber()
        Using c As New ContextReports
            ' Booking 99 is inserted for this test only and deleted in Finally, whatever the
            ' assertion gives.
            c.Database.ExecuteSqlCommand("INSERT INTO TIN_LPN_BOOKINGS (LPB_ID, LPB_LPNITEM_ID, LPB_TYPE_REFERENCE, LPB_REFERENCE, LPB_ORDER_ID, LPB_QTY, LPB_CREATED_BY, LPB_CREATED_ON) " &
                                         "VALUES (99, 102, 'O', '701', 701, 5, 'admin', TIMESTAMP '2026-12-02 10:00:00')")
            Try
                ' The order box is typed 602, which is not the inserted booking's order, and only
                ' LPN0101 must be listed.
                Dim Rows As List(Of VIN_LPN_BOOKINGS_VO3) = Search(GetType(LpnBookingForm), Sub(Ctl) Ctl("TxtOrderId").Text = "602")
                Assert.Equal({"LPN0101"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
            Finally
                c.Database.ExecuteSqlCommand("DELETE FROM TIN_LPN_BOOKINGS WHERE LPB_ID = 99")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LpnBookingScreenDatesEndOnTheLastChosenDay()
        ' The seeded booking of LPN0101 was made on 2 December at 09:00.
        Dim Codes = Function(Day As Date) CType(Search(GetType(LpnBookingForm), Sub(Ctl)
                                                                                     Ctl("ChkDates").Checked = True
                                                                                     Ctl("DtpDateBegin").Value = Day
                                                                                     Ctl("DtpDateEnd").Value = Day
                                                                                 End Sub), List(Of VIN_LPN_BOOKINGS_VO3)).Select(Function(o) o.LPN_CODE).ToArray
        ' The day before the booking finds nothing, and the booking's own day finds it. The end
        ' date therefore covers the whole last day chosen.
        Assert.Empty(Codes(#12/1/2026#))
        Assert.Equal({"LPN0101"}, Codes(#12/2/2026#))
    End Sub

    <Fact>
    Public Sub UserTasksByState()
        ' The ids are sorted, so the check does not depend on row order. Tasks 2 and 3 match
        ' either the pending or the active state.
        Assert.Equal({2L, 3L}, Service.TmtTaskUsersVo2GetList(1, 1, PendingState:=True, ActiveState:=True).Select(Function(o) o.TSK_ID).OrderBy(Function(i) i).ToArray)
    End Sub

    <Fact>
    Public Sub UserTasksByDatesScreenListsEachChosenDayOnce()
        ' A task of the same user, type and state as task 1 (CP, 1/12), two days later.
        Using c As New ContextReports
            ' Task 99 is inserted for this test only and deleted in Finally.
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE, TSK_CREATED_ON) " &
                                         "VALUES (99, 1, 1, 1, 2, 'CP', TIMESTAMP '2026-12-03 09:00:00')")
            Try
                Dim Days As List(Of VMT_TASKS_USERS_VO3) = Search(GetType(UserTasksByDatesForm), Sub(Ctl)
                                                                                                    Ctl("ChkAllStates").Checked = True
                                                                                                    Ctl("ChkDates").Checked = True
                                                                                                    Ctl("DtpDateBegin").Value = #12/1/2026#
                                                                                                    Ctl("DtpDateEnd").Value = #12/3/2026#
                                                                                                End Sub)
                ' One row per day and state, in date order. The inserted task shows as 3 CP, and
                ' no day appears twice with the same state.
                Assert.Equal({"1 CP", "2 PE", "2 AC", "3 CP"}, Days.Select(Function(o) o.TSK_DATE.Day & " " & o.TSK_STATE).ToArray)
            Finally
                c.Database.ExecuteSqlCommand("DELETE FROM TMT_TASKS WHERE TSK_ID = 99")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UserTasksByDatesScreenPendingBoxTakesItsClick()
        Using f As New UserTasksByDatesForm(Login())
            f.Show()
            ' Hit-tests a point 6 pixels into the box at half its height. The control found there
            ' must be the box itself and not a neighbour laid over it.
            Dim Pending As Control = f.Controls.Find("ChkPending", True)(0)
            ' The control a click on the pending box reaches, under Mono's fonts.
            Assert.Same(Pending, Pending.Parent.GetChildAtPoint(New Drawing.Point(Pending.Left + 6, Pending.Top + Pending.Height \ 2)))
        End Using
    End Sub

    <Fact>
    Public Sub MaterialTransactionsByReasonFlagsAndDates()
        ' The dates are passed as text, day first, and with the putaway flag only transaction 2 is
        ' left.
        Dim Rows = Service.VinLpnMaterialTransactionVo1GetList(1, 1, Nothing, Nothing, Nothing, "01/12/2026", "01/12/2026", Nothing, Putway:=True)
        Assert.Equal({2L}, Rows.Select(Function(o) o.TRL_ID).ToArray)
        ' With no filters, all 3 transactions are listed.
        Assert.Equal(3, Service.VinLpnMaterialTransactionVo1GetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).Count)
    End Sub

    <Fact>
    Public Sub MaterialTransactionsOfTransferOutputAlone()
        ' No seeded movement has the reason Transfer Output.
        Assert.Empty(Service.VinLpnMaterialTransactionVo1GetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransferOutput:=True))
    End Sub

    <Fact>
    Public Sub CitySearchLeavesDisabledCitiesOut()
        ' This call gives a single city.
        Assert.Equal({"MEDELLIN"}, Service.TmtCitiesGetCList(5).Select(Function(o) o.CIT_NAME).ToArray)
        Dim Page = Service.TmtCitiesFind(0, 50, 1, 0, 0, "o", "I")
        ' Take(1) makes the expected array just BOGOTA.
        Assert.Equal({"BOGOTA", "MEDELLIN"}.Take(1).ToArray, Page.Select(Function(o) o.CIT_NAME).ToArray)
        Assert.Equal(2L, Service.TmtCitiesGetCountByFind(1, 0, 0, "e", Nothing))
        Assert.Equal("ANTIOQUIA", Service.TmtCitiesGetCitDeoCou(102).DEP_NAME)
        ' On the search screen a click on the Ciudad header sorts the rows by city name.
        Using f As New FindTmtCitiesForm(Login())
            f.Show()
            Dim t = Now.AddSeconds(2)
            While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
            Dim Grid = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
            ' A single click on the header sorts ascending.
            GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Flags).Invoke(Grid, {New DataGridViewCellMouseEventArgs(Grid.Columns("CIT_NAME").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal({"BOGOTA", "MEDELLIN"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, TMT_CITIES_V01).CIT_NAME).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownListsStartWithThePlaceholder()
        ' Each list starts with its placeholder: id 0, or a Nothing code for reasons. Task types
        ' then follow in the order 2, 3, 1, not in id order.
        Assert.Equal({0L, 1L}, Service.TmtCarriersGetCList(1).Select(Function(o) o.CRR_ID).ToArray)
        Assert.Equal({Nothing, "IN", "IB", "OU", "PU"}, Service.ReasonGetCList().Select(Function(o) o.CODE).ToArray)
        Assert.Equal({0L, 2L, 3L, 1L}, Service.TmtTaskTypesGetCList().Select(Function(o) o.TTT_ID).ToArray)
        Assert.Equal({"PROPIETARIO A"}, Service.TmtOwnersFind(1).Select(Function(o) o.OWN_NAME).ToArray)
    End Sub

    <Fact>
    Public Sub DeliveredAndIncompleteShipments()
        Dim Delivered = Service.VobDeliveryOrdersVo1GetCList(1, 1, CarrierId:=1, FilterDate:=True, StartDate:=#12/2/2026#, EndDate:=#12/3/2026#)
        ' Carrier 1 within this range delivered slip 801 with 50 units.
        Assert.Equal({801L}, Delivered.Select(Function(o) o.TPS_ID).ToArray)
        Assert.Equal(50D, Delivered(0).OOL_QTY_DELIVERY.Value)
        Assert.Empty(Service.VobDeliveryOrdersVo1GetCList(1, 1, FilterDate:=True, StartDate:=#12/3/2026#, EndDate:=#12/4/2026#))
        ' Empty text boxes are no filter: Oracle takes "" as NULL.
        ' Slip 5001 goes on waybill 1 through TOB_WAYBILLS_PACKINGSLIPS only, as the waybill editor links them.
        Dim All = Service.VobDeliveryOrdersVo1GetCList(1, 1, 0, "", "", 0, 0, False, Nothing, Nothing)
        ' All filters are empty or zero, so both slips are listed.
        Assert.Equal({5001L, 801L}, All.Select(Function(o) o.TPS_ID).ToArray)
        ' Waybill 1's units and weight are the sums of its three packages (TOB_WAYBILLS_LINES), as the waybill editor writes them.
        Assert.Equal({67D, 27.5D}, {All(0).WAL_QTY.Value, All(0).WAL_WEIGHT.Value})
        ' Order 701's only incomplete line is SKU-1002's.
        Assert.Equal({"SKU-1002"}, Service.VobIncompleteShipmentsVo1GetByFilter(1, 1, 701).Select(Function(o) o.MAI_SKU).ToArray)
    End Sub

    <Fact>
    Public Sub OutboundBookingsTransportTasksAndPicking()
        Assert.Equal({3L}, Service.VinOutboundOrderBkVo1GetByFilter(1, 1, Description:="leche").Select(Function(o) o.OOL_ID).ToArray)
        Assert.Equal(3, Service.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(1, 1, "", 1, "").Count)
        Dim Tasks = Service.VobOutboundTasksVo3ByFilter(1, 1, CityId:=101, ProcessId:=1)
        Assert.Equal({"MEDELLIN"}, Tasks.Select(Function(o) o.CIT_NAME).ToArray)
        Assert.Equal({1L, 2L}, Service.TobPackingOrdersGetListVo2(1, 1, 1, 0, "701", Nothing, 0, Nothing, Nothing, Nothing).Select(Function(o) o.TPL_ID.Value).ToArray)
        ' Cases are counted per LPN: LPN0102 holds two lines.
        Assert.Equal(2L, Service.TobPackingGetTotalCasesVo1(1, 1, OutboundOrderId:=701))
    End Sub

    <Fact>
    Public Sub PickingZoneTasksScreenFiltersByProcessAloneAndByItsOtherBoxes()
        ' The process box is always 1, and a second box can be filled by name. Results are sorted
        ' by packing-line id.
        Dim Lines = Function(Box As String, Value As String) CType(Search(GetType(PickingZoneTasksForm), Sub(Ctl)
                                                                                                          Ctl("TxtProcess").Text = "1"
                                                                                                          If Box IsNot Nothing Then Ctl(Box).Text = Value
                                                                                                      End Sub), List(Of VOB_PACKING_ORDERS_VO2)).Select(Function(o) o.TPL_ID.Value).OrderBy(Function(i) i).ToArray
        Assert.Equal({1L, 2L}, Lines(Nothing, Nothing))
        Assert.Equal({2L}, Lines("TxtLpnCode", "LPN0101"))
        Assert.Empty(Lines("TxtPurchaseOrder", "OC-9002"))
    End Sub

    ''' <summary>Order 701 came through the interface on 1 December; its two cases closed on the 2nd.</summary>
    <Fact>
    Public Sub PackingScreenCountsTheClosedCasesOfTheChosenDays()
        ' Filters on interface dates of a single day. The closing filter is checked only when
        ' Closed is given; otherwise its pickers get the interface day but stay unused. The first
        ' total row is read, and the call fails if no row comes back.
        Dim Cases = Function(Interfaced As Date, Closed As Date?) CType(Search(GetType(PackingForm), Sub(Ctl)
                                                                                                     Ctl("ChkDatesInterface").Checked = True
                                                                                                     Ctl("DtpDateBegin").Value = Interfaced
                                                                                                     Ctl("DtpDateEnd").Value = Interfaced
                                                                                                     Ctl("ChkDates").Checked = Closed.HasValue
                                                                                                     Ctl("DtpDateCloseBegin").Value = Closed.GetValueOrDefault(Interfaced)
                                                                                                     Ctl("DtpDateCloseEnd").Value = Closed.GetValueOrDefault(Interfaced)
                                                                                                 End Sub), List(Of VOB_PACKING_TOTALS))(0).TOTAL_CASES
        ' Without a closing filter both cases count, and they still count on their closing day. An
        ' interface day with no order gives 0.
        Assert.Equal(2L, Cases(#12/1/2026#, Nothing))
        Assert.Equal(2L, Cases(#12/1/2026#, #12/2/2026#))
        Assert.Equal(0L, Cases(#12/2/2026#, Nothing))
    End Sub

    ''' <summary>Closing the reports shell (under Mono, Application.Exit raises its FormClosing again) logs the session out
    ''' and shows the login dialog once, and Close returns.</summary>
    <Fact>
    Public Sub ClosingTheReportsShellLogsOutAndShowsTheLoginOnce()
        Dim Ctx = Login()
        Dim Dialog As New LoginAgain(Ctx)
        ' The module's fields are replaced so the shell opens this dialog with a fresh, empty
        ' cache.
        SWMain.AppModule._LoginForm = Dialog
        SWMain.AppModule._HashTables = New Collections.Hashtable ' the lists the start caches for the login window
        Dim f As New MainForm(Ctx)
        f.Show()
        ' Close must return, and the dialog must have been opened once, even though FormClosing is
        ' raised again.
        f.Close()
        Assert.Equal(1, Dialog.Opened)
    End Sub

    ''' <summary>The login dialog, counting its openings and closing at once with OK; the first one logs in again, as
    ''' the user does.</summary>
    Private Class LoginAgain
        Inherits SWMain.LoginFrm
        ''' <summary>
        ''' Counts how many times OnLoad runs.
        ''' </summary>
        Public Opened As Integer
        Private ReadOnly Ctx As FensaLia.SecurityContext
        Public Sub New(Ctx As FensaLia.SecurityContext)
            MyBase.New(Ctx)
            Me.Ctx = Ctx
        End Sub
        Protected Overrides Sub OnLoad(e As EventArgs)
            Opened += 1
            ' The first opening logs back in, as the user would; later openings only count.
            If Opened = 1 Then Ctx.Login("admin", "admin", New FensaLia.TMT_CITIES With {.CIT_ID = 1}, New FensaLia.TMT_PLANTS With {.PLT_ID = 1},
                      New FensaLia.TMT_DEPOTS With {.DPT_ID = 1}, New FensaLia.TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
            ' BeginInvoke sets the result after OnLoad has returned and the modal loop is running,
            ' which closes the dialog with OK.
            BeginInvoke(Sub() DialogResult = DialogResult.OK)
        End Sub
    End Class

    <Theory>
    <InlineData(GetType(SummaryInsurancesForm))>
    <InlineData(GetType(InsurancesForm))>
    Public Sub ReportScreenRendersItsRowsAndParameters(Screen As Type)
        Using f As Form = Activator.CreateInstance(Screen, Login())
            ' The pickers are set before Show, through properties found with Flags.
            CType(f.GetType().GetProperty("DtpStartDate", Flags).GetValue(f), DateTimePicker).Value = #12/2/2026#
            CType(f.GetType().GetProperty("DtpEndDate", Flags).GetValue(f), DateTimePicker).Value = #12/3/2026#
            f.Show()
            f.GetType().GetMethod("RefreshReport", Flags).Invoke(f, Nothing)
            Dim Viewer = CType(f.GetType().GetProperty("ReportViewer1", Flags).GetValue(f), Microsoft.Reporting.WinForms.ReportViewer)
            ' The rendered bytes are read as UTF-8 text split into lines.
            Dim Csv = Text.Encoding.UTF8.GetString(Viewer.LocalReport.Render("PDF")).Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("DptNameLbl,ALMACEN PRINCIPAL", Csv)
            ' Exactly two lines start with either of these two prefixes.
            Assert.Equal(2, Csv.Count(Function(l) l.StartsWith("2,1,1,") OrElse l.StartsWith("3,1,1,")))
            ' The table bound as DataSet1 also holds two rows.
            Assert.Equal(2, Viewer.GetTable("DataSet1").Rows.Count)
        End Using
    End Sub

End Class
