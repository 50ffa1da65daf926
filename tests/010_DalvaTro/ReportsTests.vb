Imports DalvaTro

''' <summary>010's report services and DAOs on ContextReports, on the MariaDB database of
''' database/create.sh (seeds 040_inventory.sql and 060_reports.sql: owner 1, depot 1).</summary>
Public Class ReportsTests
    Implements IDisposable

    Private ReadOnly Service As IServiceReports = New ServiceReports
    Private ReadOnly Cwd As String = Directory.GetCurrentDirectory()

    Public Sub New()
        ' The language file (My.Resources.langFile) is a path relative to the program folder.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(Cwd)
    End Sub

    <Fact>
    Public Sub SummaryInsurancesByOwnerDepotAndDates()
        Assert.Equal({1L, 2L}, Service.TinSummaryInsurancesGetList(1, 1, #12/1/2026#, #12/2/2026#).Select(Function(o) o.SMI_ID).ToArray)
        ' InsurancesForm's query takes the day after the last one shown, exclusive.
        Dim ByQuery As List(Of TIN_SUMMARY_INSURANCES) = Service.TinInsurancesGetList(1, 1, #12/1/2026#, #12/3/2026#)
        Assert.Equal({1L, 2L}, ByQuery.Select(Function(o) o.SMI_ID).ToArray)
    End Sub

    <Fact>
    Public Sub VolumeHistoryPerDayAndPerSku()
        Dim Days = Service.TinSummaryM3GetList(1, 1, #12/1/2026#, #12/2/2026#)
        Assert.Equal({150D, 148D}, Days.Select(Function(o) o.CANTIDAD_BODEGA).ToArray)
        Dim Skus = Service.VIN_INTENTORY_HISTORY_VOLUME_V2GetList(1, 1, #12/2/2026#, #12/2/2026#)
        Assert.Equal({"SKU-1001", "SKU-1002"}, Skus.Select(Function(o) o.SKU).ToArray)
    End Sub

    <Fact>
    Public Sub KardexBySkuReasonAndDates()
        Assert.Equal({1L, 2L}, Service.VinKardexVo1GetByFilter(1, Sku:="sku-1001").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({2L}, Service.VinKardexVo1GetByFilter(1, Reason:="OU").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({1L, 2L}, Service.VinKardexVo1GetByFilter(1, Description:="tornillo").Select(Function(o) o.KAR_ID).ToArray)
        Assert.Equal({1L, 3L}, Service.VinKardexVo1GetByFilter(1, FilterDate:=True, DateBegin:=#11/20/2026#, DateEnd:=#11/21/2026#).Select(Function(o) o.KAR_ID).ToArray)
    End Sub

    <Fact>
    Public Sub InventoryItemsPageAndCount()
        Dim Page = Service.VinInventoryItemsGetList(1, 1, Nothing, Nothing, Nothing, Nothing, 0, 2, "MAI_SKU Descending")
        Assert.Equal({"SKU-2001", "SKU-1002"}, Page.Select(Function(o) o.MAI_SKU).ToArray)
        Assert.Equal(3L, Service.VinInventoryItemsGetCountList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 2))
        Assert.Equal(1L, Service.VinInventoryItemsGetCountList(1, 1, "SKU-1002", Nothing, Nothing, Nothing, Nothing))
        ' The classification is counted as the classification (no seeded item has one), not read as a number.
        Assert.Equal(0L, Service.VinInventoryItemsGetCountList(1, 1, Nothing, Nothing, Nothing, Nothing, "A"))
        Assert.Equal(60D + 48D, Page(1).LPI_QTY.Value)
    End Sub

    <Fact>
    Public Sub PalletStockAtTheEndOfADay()
        ' Only movements up to the day count; a rack position reads lane-column-height, the second unit is the item's.
        Dim Rows = Service.VinLpnContentInventoryGetListVO1(1, 1, #12/1/2026#)
        Assert.Equal({"LPN0101"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Equal({"PA-2-10", "CAJA"}, {Rows(0).LPN_LOCATION, Rows(0).UOM_SC})
        Assert.Equal({2.5D, 4800D}, {Rows(0).LPI_QTY_SC.Value, Rows(0).MAI_TOTAL_PRICE.Value})
        Assert.Equal({"MUELLE 1", "PA-2-10"}, Service.VinLpnContentInventoryGetListVO1(1, 1, #12/2/2026#).Select(Function(o) o.LPN_LOCATION).OrderBy(Function(l) l).ToArray)
    End Sub

    <Fact>
    Public Sub InventoryLocationsByRackAndBySku()
        Dim Rows = Service.VinInventoryLocationsGetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, Nothing, 2, 0, "P", 0, Nothing, 0, 0)
        Assert.Equal({"LPN0101", "LPN0002"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Equal("PA-2-10", Rows(0).LPN_LOCATION)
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
        Dim Rows = Service.VinLpnBookingGetByFilter(1, 1, "", "", "O", Nothing, #12/2/2026#, #12/3/2026#, Nothing, "", True)
        Assert.Equal({"LPN0101"}, Rows.Select(Function(o) o.LPN_CODE).ToArray)
        Assert.Empty(Service.VinLpnBookingGetByFilter(1, 1, "", "", "T", Nothing, Nothing, Nothing, Nothing, ""))
    End Sub

    <Fact>
    Public Sub UserTasksByStateAndPerDay()
        Assert.Equal({2L, 3L}, Service.TmtTaskUsersVo2GetList(1, 1, PendingState:=True, ActiveState:=True).Select(Function(o) o.TSK_ID).OrderBy(Function(i) i).ToArray)
        Dim Days = Service.TmtTaskUsersV03GetList(1, 1, TaskTypeId:=1, AllState:=True, FilterDate:=True, DateBegin:=#12/1/2026#, DateEnd:=#12/2/2026#)
        Assert.Equal({"CP", "AC"}, Days.Select(Function(o) o.TSK_STATE).ToArray)
    End Sub

    <Fact>
    Public Sub MaterialTransactionsByReasonFlagsAndDates()
        Dim Rows = Service.VinLpnMaterialTransactionVo1GetList(1, 1, Nothing, Nothing, Nothing, "01/12/2026", "01/12/2026", Nothing, Putway:=True)
        Assert.Equal({2L}, Rows.Select(Function(o) o.TRL_ID).ToArray)
        Assert.Equal(3, Service.VinLpnMaterialTransactionVo1GetList(1, 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).Count)
    End Sub

    <Fact>
    Public Sub CitySearchLeavesDisabledCitiesOut()
        Assert.Equal({"MEDELLIN"}, Service.TmtCitiesGetCList(5).Select(Function(o) o.CIT_NAME).ToArray)
        Dim Page = Service.TmtCitiesFind(0, 50, 1, 0, 0, "o", "I")
        Assert.Equal({"BOGOTA", "MEDELLIN"}.Take(1).ToArray, Page.Select(Function(o) o.CIT_NAME).ToArray)
        Assert.Equal(2L, Service.TmtCitiesGetCountByFind(1, 0, 0, "e", Nothing))
        Assert.Equal("ANTIOQUIA", Service.TmtCitiesGetCitDeoCou(102).DEP_NAME)
    End Sub

    <Fact>
    Public Sub DropDownListsStartWithThePlaceholder()
        Assert.Equal({0L, 1L}, Service.TmtCarriersGetCList(1).Select(Function(o) o.CRR_ID).ToArray)
        Assert.Equal({Nothing, "IN", "IB", "OU", "PU"}, Service.ReasonGetCList().Select(Function(o) o.CODE).ToArray)
        Assert.Equal({0L, 2L, 1L}, Service.TmtTaskTypesGetCList().Select(Function(o) o.TTT_ID).ToArray)
        Assert.Equal({"PROPIETARIO A"}, Service.TmtOwnersFind(1).Select(Function(o) o.OWN_NAME).ToArray)
    End Sub

    <Fact>
    Public Sub DeliveredAndIncompleteShipments()
        Dim Delivered = Service.VobDeliveryOrdersVo1GetCList(1, 1, CarrierId:=1, FilterDate:=True, StartDate:=#12/2/2026#, EndDate:=#12/3/2026#)
        Assert.Equal({801L}, Delivered.Select(Function(o) o.TPS_ID).ToArray)
        Assert.Equal(50D, Delivered(0).OOL_QTY_DELIVERY.Value)
        Assert.Empty(Service.VobDeliveryOrdersVo1GetCList(1, 1, FilterDate:=True, StartDate:=#12/3/2026#, EndDate:=#12/4/2026#))
        ' Empty text boxes are no filter: Oracle takes "" as NULL.
        Assert.Equal({801L}, Service.VobDeliveryOrdersVo1GetCList(1, 1, 0, "", "", 0, 0, False, Nothing, Nothing).Select(Function(o) o.TPS_ID).ToArray)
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

    <Theory>
    <InlineData(GetType(SummaryInsurancesForm))>
    <InlineData(GetType(InsurancesForm))>
    Public Sub ReportScreenRendersItsRowsAndParameters(Screen As Type)
        Dim Ctx As New FensaLia.SecurityContext()
        Ctx.Login("admin", "admin", New FensaLia.TMT_CITIES With {.CIT_ID = 1}, New FensaLia.TMT_PLANTS With {.PLT_ID = 1},
                  New FensaLia.TMT_DEPOTS With {.DPT_ID = 1}, New FensaLia.TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
        Using f As Form = Activator.CreateInstance(Screen, Ctx)
            Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
            CType(f.GetType().GetProperty("DtpStartDate", Flags).GetValue(f), DateTimePicker).Value = #12/2/2026#
            CType(f.GetType().GetProperty("DtpEndDate", Flags).GetValue(f), DateTimePicker).Value = #12/3/2026#
            f.Show()
            f.GetType().GetMethod("RefreshReport", Flags).Invoke(f, Nothing)
            Dim Viewer = CType(f.GetType().GetProperty("ReportViewer1", Flags).GetValue(f), Microsoft.Reporting.WinForms.ReportViewer)
            Dim Csv = Text.Encoding.UTF8.GetString(Viewer.LocalReport.Render("PDF")).Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("DptNameLbl,ALMACEN PRINCIPAL", Csv)
            Assert.Equal(2, Csv.Count(Function(l) l.StartsWith("2,1,1,") OrElse l.StartsWith("3,1,1,")))
            Assert.Equal(2, Viewer.GetTable("DataSet1").Rows.Count)
        End Using
    End Sub

End Class
