Imports ElvoVan

''' <summary>009's waybills through the DAOs the waybill screens use, on ContextOutbound and the seed
''' (080_outbound.sql: waybill 1 of owner 1, depot 1, with three packages).</summary>
Public Class WaybillTests

    <Fact>
    Public Sub WaybillIsCreatedWithItsPackagesListedAndDeleted()
        Dim Id, Serial As Long
        Using c As New ContextOutbound
            Dim Dao As New TobWayBillsDao(c), Lines As New TobWayBillsLinesDao(c)
            ' GetUID gives the waybill's key here and, called again below, the package's key.
            Id = Dao.GetUID()
            ' The serial is taken before the waybill is created. After saving, the same call must
            ' give Serial + 1.
            Serial = Dao.GetSerial(1, 2)
            Dao.Create(New TOB_WAYBILLS With {.WAY_ID = Id, .WAY_SERIAL = Serial, .WAY_OWNER_ID = 1, .WAY_DEPOT_ID = 2,
                       .WAY_CUSTOMER_ID = 2, .WAY_STORE_ID = 3, .WAY_PAYTYPE_ID = 1, .WAY_CONTENT_TYPE_ID = 1, .WAY_COST = 1000}, "admin")
            Lines.Create(New TOB_WAYBILLS_LINES With {.WAL_ID = Dao.GetUID(), .WAL_WAYPACKINGSLIP_ID = Id, .WAL_CASE_ID = 2, .WAL_QTY = 3, .WAL_WEIGHT = 7}, "admin")
            ' One SaveChanges stores the waybill and its package together.
            c.SaveChanges()
        End Using
        ' A second context reads the rows as stored, not the entities the first one tracked.
        Using c As New ContextOutbound
            Dim Listed = New TobWayBillsDao(c).GetByFilter(1, 2, 0, 0, 2).Single(Function(w) w.WAY_ID = Id)
            Assert.Equal({"DISTRIBUIDORA EL SOL", "EL SOL CENTRO"}, {Listed.CST_NAME, Listed.STR_NAME})
            Assert.Equal(Serial, Listed.WAY_SERIAL)
            Assert.Equal(Serial + 1, New TobWayBillsDao(c).GetSerial(1, 2))
            Dim Line = New TobWayBillsLinesDao(c).GetListVO1(Id).Single
            ' The weight 7 reads back with four decimals, formatted invariantly as 7.0000.
            Assert.Equal({"CAJA 50 X 40 X 30", "3", "7.0000"}, {Line.CSE_DESCRIPTION, Line.WAL_QTY.ToString, Line.WAL_WEIGHT.ToString(Globalization.CultureInfo.InvariantCulture)})
            ' Call is needed to invoke a method directly on a New expression.
            Call New TobWayBillsDao(c).Delete(Id, "admin")
            c.SaveChanges()
            Assert.Empty(New TobWayBillsDao(c).GetByFilter(1, 2, Id, 0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub EditedWaybillKeepsItsCreationAndCountsVersions()
        Using c As New ContextOutbound
            Dim Dao As New TobWayBillsDao(c)
            Dim Id = Dao.GetUID()
            Dao.Create(New TOB_WAYBILLS With {.WAY_ID = Id, .WAY_OWNER_ID = 1, .WAY_DEPOT_ID = 2, .WAY_NOTES = "NOTA"}, "admin")
            c.SaveChanges()
            ' Read through another context, so this is the stored row and not the instance the Dao
            ' tracks.
            Dim Before = New TobWayBillsDao(New ContextOutbound).GetById(Id)
            ' The editor fills a new object with the form's values and the waybill's id.
            Dao.Update(New TOB_WAYBILLS With {.WAY_ID = Id, .WAY_OWNER_ID = 1, .WAY_DEPOT_ID = 2, .WAY_NOTES = "NOTA EDITADA", .WAY_COST = 5}, "operador")
            c.SaveChanges()
            Dim After = New TobWayBillsDao(New ContextOutbound).GetById(Id)
            ' The update object carries no creation fields, yet the creator and creation time stay
            ' and the modifier becomes operador.
            Assert.Equal({"NOTA EDITADA", "admin", "operador"}, {After.WAY_NOTES, After.WAY_CREATED_BY, After.WAY_MODIFIED_BY})
            Assert.Equal(Before.WAY_CREATED_ON, After.WAY_CREATED_ON)
            Assert.Equal(Before.WAY_VERSION + 1, After.WAY_VERSION)
            ' Updating an id with no stored waybill throws InvalidOperationException.
            Assert.Throws(Of InvalidOperationException)(Sub() Dao.Update(New TOB_WAYBILLS With {.WAY_ID = -5}, "admin"))
        End Using
    End Sub

    <Fact>
    Public Sub ExportsGiveTheCourierLineAndOneCabasNetLinePerSku()
        Dim svc As IServiceOutbound = New ServiceOutbound
        ' The flat line is split on commas and positions 1, 2, 6 and 7 from zero are compared.
        ' Position 7 holds 3, and waybill 1 has three packages.
        Dim Plano = svc.TobWayBillsVo3({1L}).Single.LINE.Split(","c)
        Assert.Equal({"PED-1001", "ALMACENES LA ECONOMIA", "11001", "3"}, {Plano(1), Plano(2), Plano(6), Plano(7)})
        ' One line per SKU, each starting with the same fixed prefix.
        Dim Cabas = svc.TobWayBillsVo4({1L})
        Assert.Equal({"SKU-1001", "SKU-1002"}, Cabas.Select(Function(l) l.MAI_SKU))
        Assert.All(Cabas, Sub(l) Assert.StartsWith("800000001-11,", l.LINE))
    End Sub

    <Fact>
    Public Sub ServiceDeletesAWaybillWithItsPackagesAndPackingSlips()
        Dim svc As IServiceOutbound = New ServiceOutbound, Id As Long
        Using c As New ContextOutbound
            Dim Dao As New TobWayBillsDao(c)
            Id = Dao.GetUID()
            Dao.Create(New TOB_WAYBILLS With {.WAY_ID = Id, .WAY_OWNER_ID = 1, .WAY_DEPOT_ID = 1}, "admin")
            Call New TobWayBillsLinesDao(c).Create(New TOB_WAYBILLS_LINES With {.WAL_ID = Dao.GetUID(), .WAL_WAYPACKINGSLIP_ID = Id}, "admin")
            ' The slip link is added straight on the context, not through a DAO, and is marked not
            ' deleted with N.
            c.TOB_WAYBILLS_PACKINGSLIPS.Add(New TOB_WAYBILLS_PACKINGSLIPS With {.WPS_WAYBILL_ID = Id, .WPS_PACKINGSLIP_ID = 5001, .WPS_CREATED_ON = Now, .WPS_MODIFIED_ON = Now, .WPS_DELETED = "N"})
            c.SaveChanges()
        End Using
        Assert.True(svc.TobWayBillsEnabledToDeleted(Id))
        ' The waybill's packages are removed first, then its slip links, then the waybill itself.
        ' EnabledToDeleted is true before and false after, once the waybill is gone.
        svc.TobWayBillsLinesMasiveDelete(Id, "admin")
        svc.TobWayBillsPackingSlipMasiveDelete(Id, "admin")
        svc.TobWayBillsDelete(Id, "admin")
        Assert.Empty(svc.TobWayBillsLinesVo1(Id))
        Assert.Empty(svc.TobWayBillsGetByFilter(1, 1, Id))
        Assert.False(svc.TobWayBillsEnabledToDeleted(Id))
    End Sub

    <Fact>
    Public Sub SequenceProcedureRefusesANameThatIsNotASequence()
        Dim svc As IServiceOutbound = New ServiceOutbound
        ' Asking for 3 reserves three numbers, so the next call returns First + 3; for example,
        ' First 10 gives 13.
        Dim First = svc.SP_SEQUENCE_NEXTVAL("TOB_WAYBILLS_SEQ", 3)
        Assert.Equal(First + 3, svc.SP_SEQUENCE_NEXTVAL("TOB_WAYBILLS_SEQ", 1))
        ' A name carrying extra SQL must be refused with an exception of any type.
        Assert.ThrowsAny(Of Exception)(Function() svc.SP_SEQUENCE_NEXTVAL("TOB_WAYBILLS_SEQ; DROP TABLE X", 1))
    End Sub

End Class
