Imports PrivaTo

''' <summary>004's maintenance service and DAOs on ContextMaintenance, on the MariaDB database of
''' database/create.sh (seed: depot 1 with section 1, owner 1).</summary>
Public Class MaintenanceServiceTests

    ''' <summary>
    ''' xUnit builds a new class instance for each fact, so each test gets its own service object
    ''' and no service state carries from one test to the next.
    ''' </summary>
    Private ReadOnly Service As IServiceMaintenance = New ServiceMaintenance

    <Fact>
    Public Sub EveryEntitySetOfTheContextReadsItsTableOrView()
        ' Failures are collected rather than asserted one by one, so a single run reports every
        ' entity set that cannot be read, each as "property: message".
        Dim failed As New List(Of String)
        Using Context As New ContextMaintenance
            ' VMT_INVENTORY_TYPES_VO1 has no table or view in the schema, and no code reads it.
            For Each p In GetType(ContextMaintenance).GetProperties().Where(Function(x) x.PropertyType.IsGenericType AndAlso x.Name <> "VMT_INVENTORY_TYPES_VO1")
                ' Each entity set is read inside its own Try, so one failing mapping does not stop
                ' the sets after it from being checked.
                Try
                    ' The non-generic IQueryable lets the loop handle every entity type the same
                    ' way, and its ElementType gives the row type needed to close the generic Take
                    ' below.
                    Dim q = CType(p.GetValue(Context), IQueryable)
                    ' Queryable.Take has several overloads, so reflection picks the one whose
                    ' count parameter is an Integer and closes it over the row type; the query
                    ' sent is then limited to one row instead of reading the whole table.
                    Dim take = GetType(Queryable).GetMethods().First(Function(m) m.Name = "Take" AndAlso m.GetParameters()(1).ParameterType Is GetType(Integer)).MakeGenericMethod(q.ElementType)
                    ' Enumerating is what runs the SQL, and the empty loop body is enough, because
                    ' a missing table, view or column fails when the query executes or its row is
                    ' materialized.
                    For Each row In CType(take.Invoke(Nothing, {q, 1}), IEnumerable)
                    Next
                Catch ex As Exception
                    failed.Add(p.Name & ": " & Util.GetInnerExceptionMessage2(ex))
                End Try
            Next
        End Using
        ' The joined names become the assertion message, one failing property per line.
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub InputAreaIsCreatedListedEditedAndSoftDeleted()
        ' Eight hex characters of a new GUID, upper-cased, make a name that no earlier run left
        ' behind, such as "ENTRADA 3F9A0C1B".
        Dim Name = "ENTRADA " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' A new section of depot 1 means the depot and section filters below can match only this
        ' test's rows.
        Dim Section = MaintenanceRulesTests.NewSection(1)
        Dim o = Service.TlyInputAreasCreate(New TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = Section, .INA_STATE = "A"}, "tester")
        Assert.True(o.INA_ID >= 1000)
        ' The search text is sent in lower case while the stored name is upper case, so the filter
        ' has to match without regard to case.
        Dim Rows = Service.TlyInputAreasGetByFilter(1, Section, Name.ToLower, "A", 0, 50, Nothing)
        Assert.Equal(Name, Rows.Single.INA_NAME)
        ' The count query gets the upper-case name and has to agree with the list: one row.
        Assert.Equal(1L, Service.TlyInputAreasGetByFilterCount(1, Section, Name, "A"))
        o.INA_NAME = Name & " 2"
        Service.TlyInputAreasUpdate(o, "tester")
        ' GetByName is also given a lower-case text, so a lookup by name ignores case as well and
        ' finds the row under its new name.
        Assert.Equal(Name & " 2", Service.TlyInputAreasGetByName(Section, Name.ToLower & " 2").INA_NAME)
        ' No other rows depend on the new area yet, so the service has to report that it may be
        ' deleted.
        Assert.True(Service.TlyInputAreasEnabledToDeleted(o.INA_ID))
        Service.TlyInputAreasDelete(o.INA_ID, "tester")
        ' Nothing as the state lifts the state filter, so a zero here means the deleted row is
        ' left out of the filter under every state.
        Assert.Equal(0L, Service.TlyInputAreasGetByFilterCount(1, Section, Name, Nothing))
        ' The section was made only for this test, so it is marked deleted once the area is gone.
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>The stores' pager total under a Code2 filter counts the rows the list gives (no seed store has a Code2).</summary>
    <Fact>
    Public Sub StoresCountUnderACode2FilterIsTheListsRows()
        ' & binds looser than Mod, so the code is "K" followed by the tick count modulo 100000000;
        ' ticks ending in 12345678 give "K12345678". The filter therefore matches only this store.
        Dim Code2 = "K" & Now.Ticks Mod 100000000
        Dim o = Service.TmtStoresCreate(New TMT_STORES With {.STR_NAME = "TIENDA PRUEBA", .STR_CUSTOMER_ID = 1, .STR_CITY_ID = 1, .STR_CODE2 = Code2}, "tester")
        ' The named Code2 argument sets only that filter, with customer 1, and the list has to
        ' give exactly the one new store.
        Assert.Equal(1, Service.TmtStoresGetByFilter(0, 0, Nothing, 1, Code2:=Code2).Count)
        ' The pager count takes the same customer and Code2 filters, and it has to equal the
        ' list's single row.
        Assert.Equal(1L, Service.TmtStoresGetCountByFilter(1, Code2:=Code2))
        MaintenanceRulesTests.SoftDelete("TMT_STORES", "STR", "STR_ID = " & o.STR_ID)
    End Sub

End Class

''' <summary>The rules 004's service and DAOs rest on: the rack position procedures, the customer
''' category procedures, the id blocks of the import wizards, the task weights, the owner's depot
''' links and the user lists of the security forms.</summary>
Public Class MaintenanceRulesTests

    Private ReadOnly Service As IServiceMaintenance = New ServiceMaintenance

    ''' <summary>Test data goes to owner, plant and depot 77, which no seed row and no other test use.</summary>
    Friend Const Other As Long = 77

    ''' <summary>A new section of the depot (77 unless given).</summary>
    Friend Shared Function NewSection(Optional Depot As Long = Other) As Long
        ' The section code is "S" plus the tick count modulo 100000, such as "S42817". Only the
        ' new SEC_ID is returned to the caller.
        Return New ServiceMaintenance().TlySectionsCreate(New PrivaTo.TLY_SECTIONS With {.SEC_CODE = "S" & Now.Ticks Mod 100000, .SEC_DESCRIPTION = "SECCION PRUEBA", .SEC_DEPOT_ID = Depot, .SEC_TYPE = "1", .SEC_STATE = "A"}, "tester").SEC_ID
    End Function

    ''' <summary>A new lane in a new section of the depot (77 unless given).</summary>
    Friend Shared Function NewLane(Optional Depot As Long = Other) As Long
        ' Each lane gets a section of its own in the given depot, so lanes made by different tests
        ' never share a section.
        Return New ServiceMaintenance().TlyLanesCreate(New PrivaTo.TLY_LANES With {.LAN_CODE = "T" & Now.Ticks Mod 100000, .LAN_DESCRIPTION = "PASILLO PRUEBA", .LAN_SECTION_ID = NewSection(Depot), .LAN_STATE = "A"}, "tester").LAN_ID
    End Function

    ''' <summary>Marks the rows of a test deleted, so that the seed data other tests count stays as it was.</summary>
    Friend Shared Sub SoftDelete(Table As String, Prefix As String, Where As String)
        Using c As New ContextMaintenance
            ' The statement is built from its parts, so the flag column is Prefix & "_DELETED".
            ' For example, ("TMT_STORES", "STR", "STR_ID = 5") runs UPDATE TMT_STORES SET
            ' STR_DELETED = 'Y' WHERE STR_ID = 5. The Where text goes in exactly as given.
            c.Database.ExecuteSqlCommand("UPDATE " & Table & " SET " & Prefix & "_DELETED = 'Y' WHERE " & Where)
        End Using
    End Sub

    ''' <summary>Seed positions of depot 1: PA-01-10-1 and PB-01-10-1 (column 1) and PA-02-10-1
    ''' (column 2), all of owner 1 with PIA "N".</summary>
    <Fact>
    Public Sub RackPositionFiltersSelectByColumnParityOwnerAndPia()
        ' Codes runs the depot-1 filter with the given parity, owner and PIA, then keeps only
        ' codes that fit the pattern P?-0?-10-1 (Like's ? matches one character) and sorts them.
        ' Positions made by other tests therefore cannot change the arrays compared.
        Dim Codes = Function(PairOdd As String, Owner As Long, Pia As String) Service.TlyRackPositionsByFilter(1, 0, 0, Nothing, PairOdd:=PairOdd, OwnerId:=Owner, Pia:=Pia).Select(Function(o) o.RCP_CODE).Where(Function(c) c Like "P?-0?-10-1").OrderBy(Function(c) c).ToArray
        ' "P" selects even columns, and of the three seed positions only PA-02-10-1 is in column
        ' 2.
        Assert.Equal({"PA-02-10-1"}, Codes("P", 1, "N"))
        ' "I" selects odd columns. Owner 0 and PIA Nothing apply no restriction, so both column-1
        ' positions come back.
        Assert.Equal({"PA-01-10-1", "PB-01-10-1"}, Codes("I", 0, Nothing))
        ' No seed position has PIA "Y", so this combination finds none.
        Assert.Empty(Codes("T", 1, "Y"))
        ' Owner 77 holds no seed position, so the owner filter alone empties the result.
        Assert.Empty(Codes(Nothing, Other, Nothing))
    End Sub

    <Fact>
    Public Sub TrafficAreasAndCarriersFilterBySectionStateAndContact()
        Dim Section = NewSection(1)
        Dim Area = Service.TlyTrafficAreasCreate(New PrivaTo.TLY_TRAFFIC_AREAS With {.TRA_CODE = "TR", .TRA_DESCRIPTION = "TRANSITO", .TRA_DEPOT_ID = 1, .TRA_SECTION_ID = Section, .TRA_STATE = "A", .TRA_PICKING_ENABLED = "N"}, "tester")
        ' Depot 1, this new section and state "A" together have to give exactly the new area.
        Assert.Equal(Area.TRA_ID, Service.TlyTrafficAreasGetByFilter(1, Section, Nothing, "A").Single.TRA_ID)
        ' Under state "I" the same section counts zero, because its only area is active.
        Assert.Equal(0L, Service.TlyTrafficAreasGetByFilterCount(1, Section, Nothing, "I"))
        Dim Contact = "CONTACTO " & Now.Ticks
        Dim Carrier = Service.TmtCarriersCreate(New PrivaTo.TMT_CARRIERS With {.CRR_OWNER_ID = Other, .CRR_UID = "C" & Now.Ticks Mod 100000, .CRR_NAME = "TRANSPORTES PRUEBA", .CRR_CONTACT = Contact, .CRR_CITY_ID = 1, .CRR_STATE = "A"}, "tester")
        ' "prueba" is a lower-case part of "TRANSPORTES PRUEBA", so the name filter matches part
        ' of a name regardless of case. Together with the tick-unique contact, it isolates this
        ' carrier.
        Assert.Equal(Carrier.CRR_ID, Service.TmtCarriersGetByFilter(Other, 0, 0, Nothing, "prueba", Contact.ToLower, Nothing, "A").Single.CRR_ID)
        ' A filter text that no carrier of owner 77 contains gives a count of zero, not all of the
        ' owner's rows.
        Assert.Equal(0L, Service.TmtCarriersGetCountByFilter(Other, Nothing, "OTRO"))
        ' The area and the carrier are marked deleted before the section that the area refers to.
        SoftDelete("TLY_TRAFFIC_AREAS", "TRA", "TRA_ID = " & Area.TRA_ID)
        SoftDelete("TMT_CARRIERS", "CRR", "CRR_ID = " & Carrier.CRR_ID)
        SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    <Fact>
    Public Sub RackPositionsAreCreatedForTheEvenColumnsOnceAndRefuseAnOwnerChangeWithStock()
        ' A new lane in depot 77 lets the rows below be counted by lane without other tests'
        ' positions mixed in.
        Dim Lane = NewLane()
        ' Columns 1 to 6, even only: 2, 4, 6; heights 1 to 2; one depth: 6 positions.
        Assert.Equal("OK", Service.TlyRackPositionsCreate(1, 6, 1, 2, 1, 1, 1, "P", Other, Lane, "N", "DO", "A", 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, "N", "tester"))
        ' The same call again still returns "OK", yet the count below stays at 6, so positions
        ' that already exist are not created a second time.
        Assert.Equal("OK", Service.TlyRackPositionsCreate(1, 6, 1, 2, 1, 1, 1, "P", Other, Lane, "N", "DO", "A", 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, "N", "tester"))
        Dim Ids As List(Of Long)
        Using c As New ContextMaintenance
            Dim rows = c.TLY_RACK_POSITIONS.Where(Function(o) o.RCP_LANE_ID = Lane).ToList
            ' Only the even columns 2, 4 and 6 appear, and 3 columns × 2 heights × 1 depth give
            ' the 6 rows.
            Assert.Equal({2S, 4S, 6S}, rows.Select(Function(o) o.RCP_COLUMN).Distinct.OrderBy(Function(x) x).ToArray)
            Assert.Equal(6, rows.Count)
            Ids = rows.Select(Function(o) o.RCP_ID).ToList
            ' The first position gets an LPN count of 1 straight in SQL, so the list now holds a
            ' position with stock. ExecuteSqlCommand binds :p0 to Ids(0).
            c.Database.ExecuteSqlCommand("UPDATE TLY_RACK_POSITIONS SET RCP_LPNS = 1 WHERE RCP_ID = :p0", Ids(0))
        End Using
        ' The ids are joined with commas, and the next argument names that same separator to the
        ' update.
        Dim List = String.Join(",", Ids)
        ' With a stocked position in the list, this update returns "3" instead of "OK". The next
        ' call differs from it in the "Y"/1 pair and in the 5.
        Assert.Equal("3", Service.TlyRackPositionsUpdate(List, ",", Nothing, Nothing, Nothing, 0, 0, 0, 0, "Y", 1, "N", 0, "N", Nothing, 0, 0, 0, 0, "N", Nothing, "tester"))
        ' Without the "Y"/1 pair the update succeeds, and its 5 becomes the height size of every
        ' listed position, which is checked below on all six rows.
        Assert.Equal("OK", Service.TlyRackPositionsUpdate(List, ",", Nothing, Nothing, Nothing, 0, 0, 0, 0, "N", 0, "N", 0, "N", Nothing, 0, 5, 0, 0, "N", Nothing, "tester"))
        Using c As New ContextMaintenance
            Assert.All(c.TLY_RACK_POSITIONS.Where(Function(o) o.RCP_LANE_ID = Lane).ToList, Sub(o) Assert.Equal(5D, o.RCP_HEIGHT_SIZE.Value))
        End Using
    End Sub

    ''' <summary>The owner, trucker and supply area queries filter by the row's own name and state
    ''' (seed: owner PROPIETARIO A and supply area ABASTECIMIENTO 1 in COLOMBIA's cities, depot 1).</summary>
    <Fact>
    Public Sub OwnerTruckerAndSupplyAreaQueriesFilterByTheirOwnNameAndState()
        ' The lower-case name with state "A" returns only the seed owner, so the name filter
        ' ignores case.
        Assert.Equal({"PROPIETARIO A"}, Service.TmtOwnersGetByFilter(0, 0, Nothing, "propietario a", State:="A").Select(Function(o) o.OWN_NAME).ToArray)
        ' "colom" appears only in the country of the owner's city, so a count of zero shows that
        ' the filter reads the owner's own name and not joined names.
        Assert.Equal(0L, Service.TmtOwnersGetCountByFilter("colom"))
        ' The UID is the tick count modulo 100000000 as text, and the trucker is created inactive.
        Dim Trucker = Service.TmtTruckersCreate(New PrivaTo.TMT_TRUCKERS With {.TRK_UID = CStr(Now.Ticks Mod 100000000), .TRK_NAME = "CONDUCTOR PRUEBA", .TRK_CITY_ID = 1, .TRK_STATE = "I"}, "tester")
        ' The UID is passed back as a Long, and state "I" has to match the inactive trucker for
        ' the count to reach 1.
        Assert.Equal(1L, Service.TmtTruckersGetByFilterCount("conductor prueba", CLng(Trucker.TRK_UID), "I"))
        Assert.Equal("ABASTECIMIENTO 1", Service.TlySupplyAreasGetByFilter(1, 0, "abastecimiento 1", "A").Single.RPA_NAME)
        ' "almacen" matches no supply area name in depot 1, so the count is zero.
        Assert.Equal(0L, Service.TlySupplyAreasGetByFilterCount(1, 0, "almacen"))
        SoftDelete("TMT_TRUCKERS", "TRK", "TRK_ID = " & Trucker.TRK_ID)
    End Sub

    ''' <summary>The owners list (and the owner picker) gives each owner once, also a second owner of
    ''' PROPIETARIO A's city (BOGOTA).</summary>
    <Fact>
    Public Sub OwnersListGivesEachOwnerOfACityOnce()
        Dim Owner As FensaLia.TMT_OWNERS
        Using c As New ContextMaintenance
            ' The DAO's Create only adds the owner to the context; the SaveChanges that follows
            ' writes the row and fills its id.
            Owner = New TmtOwnersDao(c).Create(New FensaLia.TMT_OWNERS With {.OWN_UID = CStr(Now.Ticks Mod 100000000), .OWN_NAME = "PROPIETARIO BOGOTA", .OWN_CITY_ID = 1, .OWN_STATE = "A"}, "tester")
            c.SaveChanges()
        End Using
        ' The list is read while the new owner is still active, before the cleanup on the next
        ' line.
        Dim Ids = Service.TmtOwnersGetByFilter(0, 50, Nothing).Select(Function(o) o.OWN_ID).ToArray
        ' Cleanup runs before the asserts, so the owner is marked deleted even when an assertion
        ' fails.
        SoftDelete("TMT_OWNERS", "OWN", "OWN_ID = " & Owner.OWN_ID)
        ' Both owners share city 1, yet each id appears exactly once, so joining the city does not
        ' repeat owners.
        Assert.Equal(1, Ids.Count(Function(i) i = 1))
        Assert.Equal(1, Ids.Count(Function(i) i = Owner.OWN_ID))
    End Sub

    ''' <summary>The terminals query names each terminal's own type (seed terminal 1: TERMINAL RF).</summary>
    <Fact>
    Public Sub TerminalsQueryNamesTheTerminalsType()
        ' The named Name argument sets only that filter, and the single terminal found has to
        ' carry its type's name in TTT_NAME.
        Assert.Equal("TERMINAL RF", Service.TmtTerminalsGetByFilter(Name:="ESTACION 1").Single.TTT_NAME)
    End Sub

    ''' <summary>An inbound type is created under a new id; every id sequence starts above its table's seed rows.</summary>
    <Fact>
    Public Sub InboundTypeIsCreatedAndEverySequenceStartsAboveItsTablesRows()
        ' The code is "N" plus the tick count modulo 1000, such as "N417", and owner and depot 77
        ' keep the row away from the seed data.
        Dim Created = Service.TmtInboundTypesCreate(New PrivaTo.TMT_INBOUND_TYPES With {.IBT_OWNER_ID = Other, .IBT_DEPOT_ID = Other, .IBT_CODE = "N" & Now.Ticks Mod 1000, .IBT_DESCRIPTION = "PRUEBA", .IBT_STATE = "A"}, "tester")
        Dim Low As New List(Of String)
        Using c As New ContextMaintenance
            ' Find reads the row back by primary key to confirm that the description was stored.
            Assert.Equal("PRUEBA", c.TMT_INBOUND_TYPES.Find(Created.IBT_ID).IBT_DESCRIPTION)
            ' The query pairs each SEQUENCE of the current schema with the table whose name plus
            ' "_seq" equals the sequence's lower-cased name, and with that table's primary-key
            ' column. Each row comes back as "sequence|table|column" and is split on "|".
            For Each Pair In c.Database.SqlQuery(Of String)("SELECT CONCAT(s.TABLE_NAME, '|', k.TABLE_NAME, '|', k.COLUMN_NAME) FROM information_schema.TABLES s JOIN information_schema.KEY_COLUMN_USAGE k ON k.TABLE_SCHEMA = s.TABLE_SCHEMA AND CONCAT(k.TABLE_NAME, '_seq') = LOWER(s.TABLE_NAME) AND k.CONSTRAINT_NAME = 'PRIMARY' WHERE s.TABLE_SCHEMA = DATABASE() AND s.TABLE_TYPE = 'SEQUENCE'").ToList.Select(Function(x) x.Split("|"c))
                ' COALESCE turns an empty table's missing maximum into 0, so for such a table the
                ' sequence only has to be above 0.
                Dim Top = c.Database.SqlQuery(Of Long)("SELECT COALESCE(MAX(" & Pair(2) & "), 0) FROM " & Pair(1)).Single
                ' A sequence whose value from Util.GetSequence is at or below the highest key
                ' could give out an id that is already taken, so its name is collected.
                If Util.GetSequence(Pair(0), c) <= Top Then Low.Add(Pair(0))
            Next
        End Using
        Assert.Empty(Low)
        SoftDelete("TMT_INBOUND_TYPES", "IBT", "IBT_ID = " & Created.IBT_ID)
    End Sub

    ''' <summary>The supply area dialog edits the name, section and state only; the rest of the row stays.</summary>
    <Fact>
    Public Sub SupplyAreaEditKeepsTheFieldsTheDialogDoesNotShow()
        Dim Section = NewSection()
        Dim o = Service.TlySupplyAreasCreate(New PrivaTo.TLY_SUPPLY_AREAS With {.RPA_CODE = "AB", .RPA_NAME = "ABASTECIMIENTO", .RPA_SECTION_ID = Section, .RPA_STATE = "A", .RPA_PARTIAL_ALLOCATED = "Y"}, "tester")
        ' The update object carries only the id, name, section and state. Code and partial
        ' allocation stay Nothing on it.
        Service.TlySupplyAreasUpdate(New PrivaTo.TLY_SUPPLY_AREAS With {.RPA_ID = o.RPA_ID, .RPA_NAME = "OTRO", .RPA_SECTION_ID = Section, .RPA_STATE = "I"}, "tester")
        Using c As New ContextMaintenance
            Dim Saved = c.TLY_SUPPLY_AREAS.Find(o.RPA_ID)
            ' Name and state take the new values, while code and partial allocation keep the
            ' created ones, so the update writes only the dialog's fields.
            Assert.Equal({"OTRO", "I", "AB", "Y"}, {Saved.RPA_NAME, Saved.RPA_STATE, Saved.RPA_CODE, Saved.RPA_PARTIAL_ALLOCATED})
        End Using
        SoftDelete("TLY_SUPPLY_AREAS", "RPA", "RPA_ID = " & o.RPA_ID)
        SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    <Fact>
    Public Sub CustomersQueryFiltersByNameAndStateAndCountsAllMatches()
        Dim Count As Long
        ' Count is filled through the call's argument with the total number of matches, not the
        ' size of the one-row page. With state "A", one customer matches "economia".
        Dim Page = Service.TmtCustomersGetQueryString(1, 0, 1, "CST_NAME DESC", Count, "economia", Nothing, Nothing, "A", Nothing)
        Assert.Equal(1L, Count)
        Assert.Equal("ALMACENES LA ECONOMIA", Page.Rows(0)("CST_NAME"))
        Service.TmtCustomersGetQueryString(1, 0, 1, "CST_NAME DESC", Count, "economia", Nothing, Nothing, Nothing, Nothing)
        ' Without the state filter two customers match, while the page still holds at most one
        ' row, which shows the count covers all matches.
        Assert.Equal(2L, Count)
    End Sub

    <Fact>
    Public Sub CustomerCategoryCodesAreUniqueAndDeletedOnce()
        Dim Code = "C" & Now.Ticks Mod 100000000
        Service.TmtCustomersCategoriesCreate(New VMT_CUSTOMERS_CATEGORIES_VO1 With {.CSTC_CODE = Code, .CSTC_NAME = "PRUEBA"}, "tester")
        ' A second category with the same code throws, and its message has to contain "ya existe".
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Service.TmtCustomersCategoriesCreate(New VMT_CUSTOMERS_CATEGORIES_VO1 With {.CSTC_CODE = Code, .CSTC_NAME = "OTRA"}, "tester"))
        Assert.Contains("ya existe", ex.Message)
        Dim o = Service.TmtCustomersCategoriesGetByFilter(0, Code, Nothing, Nothing, 0, 0, Nothing).Single
        Service.TmtCustomersCategoriesDeleted(CInt(o.CSTC_ID), "tester")
        ' A second delete of the same id throws, so a category is deleted only once.
        Assert.ThrowsAny(Of Exception)(Sub() Service.TmtCustomersCategoriesDeleted(CInt(o.CSTC_ID), "tester"))
    End Sub

    <Fact>
    Public Sub ImportIdBlocksDoNotOverlapAndTheRowsTakeTheNextIds()
        Using c As New ContextMaintenance
            Dim dao As New TmtCustomersDao(c)
            ' RangeSeq(n) hands out a block of n ids and returns the value just before it. If
            ' Before is 500, the block is 501–503, so the next call returns 503 and takes 504–505.
            Dim Before = dao.RangeSeq(3)
            Assert.Equal(Before + 3, dao.RangeSeq(2))
            Dim a As New PrivaTo.TMT_CUSTOMERS With {.CST_OWNER_ID = Other, .CST_UID = "U" & Before, .CST_NAME = "A", .CST_STATE = "A"}
            ' CreateMassive is told which reserved id to use, here the first id of the block.
            dao.CreateMassive(a, "tester", Before + 1, Today)
            c.SaveChanges()
            ' After SaveChanges the row keeps the id given to CreateMassive instead of drawing a
            ' new one.
            Assert.Equal(Before + 1, a.CST_ID)
            Assert.Contains(dao.GetListInterface(Other), Function(o) o.CST_UID = "U" & Before)
        End Using
    End Sub

    <Fact>
    Public Sub TaskWeightsBecomeTheUsersSharesInPercent()
        Using c As New ContextMaintenance
            Dim dao As New TmtTaskTypesUsersDao(c)
            ' User ids from 900000 to 999998 keep this test's rows apart from other users and
            ' runs.
            Dim User = 900000 + CLng(Now.Ticks Mod 99999)
            For Each t In {New With {.Type = 1L, .W = 1L}, New With {.Type = 2L, .W = 3L}}
                dao.Create(New PrivaTo.TMT_TASKTYPES_USERS With {.TTU_OWNER_ID = Other, .TTU_DEPOT_ID = Other, .TTU_USER_ID = User, .TTU_TASKTYPE_ID = t.Type, .TTU_WEIGHT = t.W}, "tester")
            Next
            ' Both rows are saved before UpdateWeighting runs, so it works on the user's full set
            ' of task types.
            c.SaveChanges()
            ' Each weight becomes its share of the user's total in percent: weights 1 and 3 give
            ' 1/4 = 25 and 3/4 = 75.
            dao.UpdateWeighting(Other, Other, User)
            c.SaveChanges()
            Assert.Equal({25D, 75D}, dao.GetTaskTypesByUserId(Other, Other, User, 0).OrderBy(Function(o) o.TTU_TASKTYPE_ID).Select(Function(o) CDec(o.TTU_WEIGHTING)).ToArray)
        End Using
    End Sub

    ''' <summary>The task types per user query lists one line per user of the owner and depot.</summary>
    <Fact>
    Public Sub TaskTypesPerUserQueryListsEachUserOnItsOwnLine()
        Dim Owner = 800000 + CLng(Now.Ticks Mod 99999)
        Using c As New ContextMaintenance
            Dim dao As New TmtTaskTypesUsersDao(c)
            ' Two users of the same owner and depot each get one task type, with a weight equal to
            ' the user id.
            For Each User In {1L, 2L}
                dao.Create(New PrivaTo.TMT_TASKTYPES_USERS With {.TTU_OWNER_ID = Owner, .TTU_DEPOT_ID = Other, .TTU_USER_ID = User, .TTU_TASKTYPE_ID = 1, .TTU_WEIGHT = User}, "tester")
            Next
            c.SaveChanges()
        End Using
        ' Each user appears exactly once in the result, sorted to 1 and 2.
        Assert.Equal({1L, 2L}, Service.TmtTaskTypesUsersGetByFilter(Owner, Other).Select(Function(o) o.TTU_USER_ID).OrderBy(Function(x) x).ToArray)
    End Sub

    <Fact>
    Public Sub AnUnlinkedDepotIsLinkedAgainOnItsOwnRow()
        Using c As New ContextMaintenance
            Dim dao As New TmtOwnerDepotsDao(c)
            ' The new depot belongs to plant 77, so its owner link is the only one made for it.
            Dim Depot = Service.TmtDepotsCreate(New FensaLia.TMT_DEPOTS With {.DPT_CODE = "D" & Now.Ticks Mod 10000000, .DPT_NAME = "DEPOSITO PRUEBA", .DPT_PLANT_ID = Other, .DPT_STATE = "A"}, "tester")
            Dim link = dao.Create(New PrivaTo.TMT_OWNER_DEPOTS With {.ODP_OWNER_ID = Other, .ODP_DEPOT_ID = Depot.DPT_ID}, "tester")
            c.SaveChanges()
            Assert.Contains(Service.TmtOwnerDepotsGetByOwner(Other), Function(o) o.ODP_ID = link.ODP_ID)
            dao.Unlink(link.ODP_ID, "tester")
            c.SaveChanges()
            ' After Unlink and SaveChanges, the link is gone from the owner's list.
            Assert.DoesNotContain(Service.TmtOwnerDepotsGetByOwner(Other), Function(o) o.ODP_ID = link.ODP_ID)
            ' The same row is still found by owner and depot under its original ODP_ID, even
            ' though the owner's list above leaves it out.
            Assert.Equal(link.ODP_ID, dao.GetByOwnerAndDepot(Other, link.ODP_DEPOT_ID).ODP_ID)
        End Using
    End Sub

    <Fact>
    Public Sub UserListsLeaveOutMembersAndForNonAdminsTheAdministrators()
        Using c As New ContextMaintenance
            Dim Users As New TscUserDao(c)
            ' Single requires exactly one group named after the admin role in the list.
            Dim Admins = New TscGroupDao(c).GetList(True).Single(Function(g) g.GRP_NAME = FensaLia.SecurityContext.AdminRole)
            Dim AdminMembers = New TscGroupMembersDao(c).GetListByGroup(Admins.GRP_ID).Select(Function(m) m.GRM_MEMBER_ID).ToList
            ' An empty member list would let the DoesNotContain checks below pass without testing
            ' anything.
            Assert.NotEmpty(AdminMembers)
            ' The users offered for adding to the admin group leave out those who are already
            ' members.
            Assert.DoesNotContain(Users.GetListWoGroup(Admins.GRP_ID, Nothing), Function(u) AdminMembers.Contains(u.USR_ID))
            Assert.DoesNotContain(Users.GetList("N"), Function(u) AdminMembers.Contains(u.USR_ID))
            ' GetList("N") leaves the administrators out, while GetList("Y") includes them.
            Assert.Contains(Users.GetList("Y"), Function(u) AdminMembers.Contains(u.USR_ID))
        End Using
    End Sub

End Class
