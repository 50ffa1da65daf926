Imports SW_MAINTENANCE

''' <summary>006's data layer: MaintenanceContext with its model metadata and DAOs, on the MariaDB
''' database of database/create.sh (seed: owner 1, depot 1).</summary>
Public Class MaintenanceDataTests

    ''' <summary>
    ''' xUnit builds a new class instance for each fact, so every test gets a fresh service.
    ''' </summary>
    Private ReadOnly Service As IService = New Service

    Public Sub New()
        ' The constructor runs before every fact of this class, so each test starts in the folder
        ' the test assembly was loaded from.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory) ' langFile is a path from the program folder
    End Sub

    <Fact>
    Public Sub RatingTypeIsCreatedListedEditedAndDeleted()
        Dim Name = "CALIF " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' Owner 1 and depot 1 are seed rows, and the color is stored both as signed ARGB text and
        ' as its name.
        Service.TmtRatingTypesInsert(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_DESCRIPTION = "Alta", .RTYP_COLOR_ARGB = "-16711936", .RTYP_COLOR_NAME = "Lime"}, "tester")
        ' The name filter has to return only the new rating type; the sort text is the column and
        ' its direction.
        Dim o = Service.TmtRatingTypesGetList(0, 1, 1, Name, Nothing, 0, 0, "RTYP_NAME DESC").Single
        Assert.Equal("Lime", o.RTYP_COLOR_NAME)
        Assert.Equal(1, Service.TmtRatingTypesGetListCount(0, 1, 1, Name, Nothing))
        o.RTYP_DESCRIPTION = "Media"
        Service.TmtRatingTypesUpdate(o, "tester")
        ' The list is read again so the assertion sees the stored description and not the edited
        ' object.
        o = Service.TmtRatingTypesGetList(0, 1, 1, Name, Nothing, 0, 0, Nothing).Single
        Assert.Equal("Media", o.RTYP_DESCRIPTION)
        Service.TmtRatingTypesDelete(CInt(o.RTYP_ID), "tester")
        Assert.Equal(0, Service.TmtRatingTypesGetListCount(0, 1, 1, Name, Nothing))
        ' Once the row is deleted, a second delete of the same id throws with "no existe" in its
        ' message.
        Assert.Contains("no existe", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtRatingTypesDelete(CInt(o.RTYP_ID), "tester")).Message)
    End Sub

    <Fact>
    Public Sub ConjunctionIsCreatedFoundEditedAndDeletedUnlessARestrictionUsesIt()
        Dim Name = "Y" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Dim o = Service.TmtRestConjuctionsCreate(New TMT_RESTRICTION_CONJUCTIONS With {.RSC_NAME = Name, .RSC_ALIAS = "and", .RSC_STATE = "A"}, "tester")
        ' The new conjunction's id has to be 1000 or more.
        Assert.True(o.RSC_ID >= 1000)
        ' The lower-case name still finds the conjunction, so the lookup ignores case.
        Assert.Equal(o.RSC_ID, Service.TmtRestConjuctionsGetByName(Name.ToLower).RSC_ID)
        Assert.Equal(1L, Service.TmtRestConjuctionsGetCountByFilter(Name, Nothing, "A"))
        Assert.Contains(Service.TmtRestConjuctionsGetCList(), Function(c) c.RSC_ID = o.RSC_ID)
        o.RSC_ALIAS = "y"
        Service.TmtRestConjuctionsUpdate(o, "tester")
        Assert.Equal("y", Service.TmtRestConjuctionsGetByFilter(0, 0, Nothing, Name).Single.RSC_ALIAS)
        ' An unused conjunction may be deleted.
        Assert.True(Service.TmtRestConjuctionsEnabledToDeleted(o.RSC_ID))
        Using Context As New MaintenanceContext
            Dim Restrictions As New TmtRestrictionsDao(Context)
            ' Rule, object, attribute and operator 1 are seed ids, and only the conjunction ties
            ' the restriction to this test.
            Dim r = New TMT_RESTRICTIONS With {.RES_RULE_ID = 1, .RES_CONJUCTION_ID = o.RSC_ID, .RES_OBJECT_ID = 1, .RES_ATTRIBUTE_ID = 1, .RES_OPERATOR_ID = 1, .RES_STATE = "A"}
            Restrictions.Create(r, "tester")
            ' The restriction is saved here because the service reads through its own context and
            ' sees only rows in the database.
            Context.SaveChanges()
            ' While a restriction refers to it, the conjunction may no longer be deleted.
            Assert.False(Service.TmtRestConjuctionsEnabledToDeleted(o.RSC_ID))
            ' The restriction is removed again so that the conjunction is unused when it is
            ' deleted below.
            Restrictions.Delete(r.RES_ID, "tester")
            Context.SaveChanges()
        End Using
        Service.TmtRestConjuctionsDelete(o.RSC_ID, "tester")
        ' After the delete, the lookup by name gives Nothing.
        Assert.Null(Service.TmtRestConjuctionsGetByName(Name))
    End Sub

    <Fact>
    Public Sub EveryEntitySetOfTheModelReadsItsTableOrView()
        Dim failed As New List(Of String)
        Using Context As New MaintenanceContext
            ' The model's metadata is reached through the EF6 ObjectContext behind the DbContext.
            Dim Workspace = CType(Context, Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.MetadataWorkspace
            ' The conceptual entity container lists the entity sets the model maps, and only
            ' context properties with those names are read below.
            Dim Mapped = Workspace.GetEntityContainer("MaintenanceContext", Data.Entity.Core.Metadata.Edm.DataSpace.CSpace).BaseEntitySets.Select(Function(x) x.Name).ToList()
            ' The lower bound keeps an empty or shortened metadata list from letting the loop pass
            ' with nothing read.
            Assert.True(Mapped.Count >= 26)
            For Each p In GetType(MaintenanceContext).GetProperties().Where(Function(x) Mapped.Contains(x.Name))
                Try
                    ' Enumerating the set runs its query, and reading the first row is enough to
                    ' prove the mapping; Exit For stops there.
                    For Each row In CType(p.GetValue(Context), IEnumerable)
                        Exit For
                    Next
                Catch ex As Exception
                    ' The inner exception is preferred when present, because it carries the
                    ' provider's message.
                    failed.Add(p.Name & ": " & If(ex.InnerException, ex).Message)
                End Try
            Next
        End Using
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub UpdatingARatingTypeThatDoesNotExistThrowsTheProcedureMessage()
        ' No row has id -5, so the update procedure's own message has to reach the caller.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Service.TmtRatingTypesUpdate(New VMT_RATING_TYPES_VO1 With {.RTYP_ID = -5, .RTYP_NAME = "X"}, "tester"))
        Assert.Contains("no existe", ex.Message)
    End Sub

    <Fact>
    Public Sub RestrictionListWithEmptySearchTextsShowsEveryRow()
        ' The query forms send their empty text boxes as "", which the database gets as NULL.
        Assert.Equal(3L, Service.TmtRestDataTypesGetCountByFilter("", "", ""))
        ' The sort text names the column and its direction, and Assert.Equal compares element by
        ' element, so the three seed types must come in this order.
        Assert.Equal({"DATE", "NUMBER", "VARCHAR2"}, Service.TmtRestDataTypesGetByFilter(0, 0, "RDT_NAME Ascending", "", "", "").Select(Function(o) o.RDT_NAME))
    End Sub

    <Fact>
    Public Sub ItemCycleCountIsScheduledChangedAndDeleted()
        ' The schedule starts as "W" with value 2 and alert True, and the call returns the new id.
        Dim Id = Service.CreateCycleCounting(1, "W", 2, #1/1/2027#, #6/30/2027#, "admin", True, 1, 1, "tester")
        ' Update takes the id and the user first, unlike Create. It switches to "M" with value 1,
        ' moves the start date one month later and turns the alert off.
        Service.UpdateCycleCounting(Id, "tester", 1, "M", 1, #2/1/2027#, #6/30/2027#, "admin", False)
        Dim o = Service.VmtGetListItemCycleCounting(1).Single(Function(c) c.ICC_ID = Id)
        ' The view names frequency "M" as "Mensual" and stores alert False as "N"; the date is
        ' formatted as text so that all four values compare as strings.
        Assert.Equal({"M", "Mensual", "N", "2027-02-01"}, {o.ICC_FRECUENCY, o.SCFQ_NAME, o.ICC_ALERT, o.ICC_START_DATE.ToString("yyyy-MM-dd")})
        Service.DeleteCycleCounting(Id, "tester")
        Assert.DoesNotContain(Service.VmtGetListItemCycleCounting(1), Function(c) c.ICC_ID = Id)
    End Sub

    Private Shared Function NewName(Prefix As String) As String
        ' NewName("EST ") gives, for example, "EST 1A2B3C4D". Callers that cut the result to 8
        ' characters keep the prefix plus 7 hex characters.
        Return Prefix & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    <Fact>
    Public Sub EanStructureWithALineIsCreatedListedAndDeleted()
        Dim Description = NewName("ESTR ")
        ' The insert returns the new structure id, and EAN 1 with length 13 are the values
        ' compared below.
        Dim Id = Service.TmtEanStructureInsert(New VMT_EAN_STRUCTURE_VO1 With {.ESTR_OWNER_ID = 1, .ESTR_DEPOT_ID = 1, .ESTR_EAN_ID = 1, .ESTR_EAN_LENGTH = 13, .ESTR_DESCRIPTION = Description}, "tester")
        Dim o = Service.TmtEanStructureGetList(1, 1, 0, Nothing, 0, Description, 0, 0, Nothing).Single
        Assert.Equal(Id, CLng(o.ESTR_ID))
        ' The list joins EAN 1's description, "EAN-13".
        Assert.Equal("EAN-13", o.EAN_DESCRIPTION)
        Dim Part = Service.TmtEanStructureObjectsGetList().First(Function(x) x.STRO_NAME = "SKU")
        Service.TmtEanStructureLinesInsert(New VMT_EAN_STRUCTURE_LINES_VO1 With {.STRL_STRUCTURE_ID = Id, .STRL_OBJECT_ID = Part.STRO_ID, .STRL_EXPRESSION = "3-12"}, "tester")
        ' The line lists its object's alias, and the SKU object's alias is "Material".
        Assert.Equal("Material", Service.TmtEanStructureLinesGetList(Id).Single.STRO_ALIAS)
        Service.TmtEanStructureDelete(CInt(Id), "tester")
        ' After the delete, the description filter counts zero.
        Assert.Equal(0, Service.TmtEanStructureGetListCount(1, 1, 0, Nothing, 0, Description))
    End Sub

    <Fact>
    Public Sub SapBillingRunSendsTheInboundOrdersOfItsRangeOnce()
        Dim Order = NewName("SAP")
        ' The order is written straight into the table on the context's own connection, with the
        ' id set to the highest existing id plus one. Its state is "PE", and its order date falls
        ' inside the range the calls below query.
        Using Context As New MaintenanceContext, Cmd As New Oracle.DataAccess.Client.OracleCommand("INSERT INTO TIB_INBOUND_ORDERS (IBO_ID, IBO_OWNER_ID, IBO_DEPOT_ID, IBO_ORDER, IBO_ORDER_DATE, IBO_PROVIDER_ID, IBO_INBOUNDTYPE_ID, IBO_STATE, IBO_CREATED_ON, IBO_MODIFIED_ON, IBO_VERSION, IBO_DELETED) " &
                "SELECT NVL(MAX(IBO_ID), 0) + 1, 1, 1, :ord, '2090-03-05 10:00:00', 1, 1, 'PE', SYSDATE, SYSDATE, 1, 'N' FROM TIB_INBOUND_ORDERS", CType(Context.Database.Connection, Oracle.DataAccess.Client.OracleConnection))
            ' The command runs outside Entity Framework, so it has to open the context's
            ' connection itself.
            Cmd.Connection.Open()
            ' The parameter named "ord" fills the :ord placeholder of the insert.
            Cmd.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("ord", Oracle.DataAccess.Client.OracleDbType.Varchar2) With {.Value = Order})
            Cmd.ExecuteNonQuery()
        End Using
        Dim Count As Long
        ' The pending orders of owner 1 and depot 1 in the date range include the new one; the
        ' total goes into Count.
        Dim Rows = Service.sp_fact_inbound_orders_vo1(1, 1, #3/5/2090#, #3/6/2090#, 0, 20, "IBO_ORDER DESC", Count)
        Assert.Contains(Rows.Rows.Cast(Of DataRow), Function(r) r("IBO_ORDER").ToString = Order)
        ' The run returns an id, which is later matched against the interface process row.
        Dim Run = Service.sp_fact_inbound_orders(1, 1, "tester", #3/5/2090#, #3/6/2090#)
        ' The same range lists no order after the run, so an order is sent only once.
        Assert.Equal(0, Service.sp_fact_inbound_orders_vo1(1, 1, #3/5/2090#, #3/6/2090#, 0, 20, Nothing, Count).Rows.Count)
        ' The processes are looked up by key "ORDER" and this order's number, and Count is reused
        ' for their total.
        Dim Runs = Service.GetInterfaceProcessVo1(1, 1, Count, p_inpf_key:="ORDER", p_inpf_value:=Order)
        Assert.Equal(Run, CLng(Runs.Rows.Cast(Of DataRow).Single()("INP_ID")))
        ' The run's process has to be the only match, and its state name has to be "Terminado".
        Assert.Equal("Terminado", Runs.Rows(0)("INPS_NAME"))
    End Sub

    <Fact>
    Public Sub QualityStateCodeIsUniqueInItsDepot()
        ' The 8-character code is "Q" plus 7 hex characters.
        Dim Code = NewName("Q").Substring(0, 8)
        Dim o = New VMT_QUALITY_STATES_VO1 With {.QST_OWNER_ID = 1, .QST_DEPOT_ID = 1, .QST_QA_TYPE_CODE = "1", .QST_CODE = Code, .QST_NAME = "Retenido", .QST_ENABLED = "Y"}
        Service.TmtQualityStatesInsert(o, "tester")
        Dim Saved = Service.TmtQualityStatesGetList(1, 1, Nothing, Nothing, Code, Nothing, Nothing, 0, 0, Nothing).Single
        ' QA type code "1" is listed with the state type name "DISPONIBLE".
        Assert.Equal("DISPONIBLE", Saved.QA_STATE_TYPE_NAME)
        ' Inserting the same object again throws "ya existe", so the code cannot repeat in owner
        ' 1's depot 1.
        Assert.Contains("ya existe", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtQualityStatesInsert(o, "tester")).Message)
        Service.TmtQualityStatesDelete(Saved.QST_ID, "tester")
        Assert.Equal(0, Service.TmtQualityStatesGetListCount(1, 1, Nothing, Nothing, Code, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub OnlyTheLastDefaultOutboundStrategyStaysDefault()
        Dim First = Service.TobStrategiesCreate(New VOB_STRATEGIES_VO1 With {.STR_NAME = NewName("EST "), .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_STATE = "A", .STR_DEFAULT = "Y"}, "tester")
        ' Both strategies ask to be the default of owner 1's depot 1.
        Dim Second = Service.TobStrategiesCreate(New VOB_STRATEGIES_VO1 With {.STR_NAME = NewName("EST "), .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_STATE = "A", .STR_DEFAULT = "Y"}, "tester")
        Dim Defaults = Service.TobStrategiesGetList(1, 1, 0, Nothing, Nothing, Nothing, "Y", 0, 0, Nothing)
        ' Creating the second one takes the default from the first, so only the second is listed
        ' as default.
        Assert.Equal(Second, Defaults.Single.STR_ID)
        Service.TobStrategiesDelete(CInt(First), "tester")
        Service.TobStrategiesDelete(CInt(Second), "tester")
    End Sub

    <Fact>
    Public Sub DeletingAStrategyThatIsAlreadyDeletedFails()
        Dim Id = Service.TobStrategiesCreate(New VOB_STRATEGIES_VO1 With {.STR_NAME = NewName("EST "), .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_STATE = "A", .STR_DEFAULT = "N"}, "tester")
        Service.TobStrategiesDelete(CInt(Id), "tester")
        ' Deleting an already deleted strategy throws with "no existe" in its message.
        Assert.Contains("no existe", Assert.ThrowsAny(Of Exception)(Sub() Service.TobStrategiesDelete(CInt(Id), "tester")).Message)
    End Sub

    <Fact>
    Public Sub ProcessOrderTypeAndMenuItemKeepWhatIsSaved()
        Dim Name = NewName("POT ")
        Service.TobProcessOrderTypesCreate(New VOB_PROCESS_ORDER_TYPES_VO1 With {.POT_OWNER_ID = 1, .POT_DEPOT_ID = 1, .POT_NAME = Name, .POT_SPLIT = "Y", .POT_PACKING = "N", .POT_STAGE_ALLOCATION = "N"}, "tester")
        Dim Pot = Service.TobProcessOrderTypesGetList(1, 1, Name, Nothing, 0, 0, Nothing).Single
        ' The split flag is stored as given.
        Assert.Equal("Y", Pot.POT_SPLIT)
        Service.TobProcessOrderTypesDelete(CInt(Pot.POT_ID), "tester")
        Assert.Equal(0, Service.TobProcessOrderTypesGetListCount(1, 1, Name, Nothing))
        Dim Menu = NewName("MENU ")
        Service.TmtMenuItemsCreate(New VMT_MENU_ITEMS_VO1 With {.MIT_NAME = Menu, .MIT_ASSEMBLY_NAME = "SWMAINTENANCE.dll", .MIT_OBJECT_NAME = "QueryBrandsForm", .MIT_OBJECT_TYPE = "F", .MIT_TYPE_ID = 2, .MIT_SEQUENCE = 1, .MIT_INSTANCES = 2, .MIT_SHOWDIALOG = "N"}, "tester")
        Dim Item = Service.TmtMenuItemsGetList(Menu, Nothing, Nothing, 0, 0, 0, Nothing).Single
        ' The instance count comes back as 2 and is compared as a Decimal.
        Assert.Equal(2D, Item.MIT_INSTANCES)
        Service.TmtMenuItemsDelete(CInt(Item.MIT_ID), "tester")
    End Sub

    <Fact>
    Public Sub ItemCategoryWithSubcategoriesIsNotDeleted()
        Dim Code = NewName("C").Substring(0, 8)
        Service.TmtItemCategoriesCreate(New VMT_ITEM_CATEGORIES_VO1 With {.ITC_OWNER_ID = 1, .ITC_DEPOT_ID = 1, .ITC_CODE = Code, .ITC_NAME = "Bebidas " & Code, .ITC_ITEM_LOT = "Y"}, "tester")
        Dim Parent = Service.TmtItemCategoriesGetList(0, 1, 1, Code, Nothing, Nothing, Nothing, 0, 0, Nothing).Single
        ' The child names the parent as its root and sets no lot flag.
        Service.TmtItemCategoriesCreate(New VMT_ITEM_CATEGORIES_VO1 With {.ITC_OWNER_ID = 1, .ITC_DEPOT_ID = 1, .ITC_CODE = Code & "H", .ITC_NAME = "Jugos", .ITC_ROOT_ID = Parent.ITC_ID}, "tester")
        Dim Child = Service.TmtItemCategoriesGetList(0, 1, 1, Code & "H", Nothing, Nothing, Nothing, 0, 0, Nothing).Single
        ' The child's list row carries its root's name.
        Assert.Equal(Parent.ITC_NAME, Child.ITC_ROOT_NAME)
        ' With no lot flag given, the child reads "N"; it does not take the parent's "Y".
        Assert.Equal("N", Child.ITC_ITEM_LOT)
        ' A category that still has a child cannot be deleted, and the message mentions
        ' "subcategorías".
        Assert.Contains("subcategorías", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtItemCategoriesDelete(CInt(Parent.ITC_ID), "tester")).Message)
        ' The child is deleted first, after which the parent's delete succeeds.
        Service.TmtItemCategoriesDelete(CInt(Child.ITC_ID), "tester")
        Service.TmtItemCategoriesDelete(CInt(Parent.ITC_ID), "tester")
        Assert.Equal(0, Service.TmtItemCategoriesGetListCount(0, 1, 1, Code, Nothing, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub ClonedRuleKeepsItsRestrictionsUnderANewId()
        Dim Name = NewName("REGLA ")
        Dim RuleId, CloneId As Long
        Using Context As New MaintenanceContext
            Dim Rules As New TmtRulesDao(Context)
            Dim r = Rules.Create(New TMT_RULES With {.RUL_NAME = Name, .RUL_TASK_TYPE_ID = 1, .RUL_OWNER_ID = 1, .RUL_DEPOT_ID = 1, .RUL_STATE = "A"}, "tester")
            ' SaveChanges writes the rule and gives it its id, which the restriction needs.
            Context.SaveChanges()
            RuleId = r.RUL_ID
            ' The restriction's value "7" is what the clone is checked for.
            Call New TmtRestrictionsDao(Context).Create(New TMT_RESTRICTIONS With {.RES_RULE_ID = RuleId, .RES_OBJECT_ID = 1, .RES_ATTRIBUTE_ID = 1, .RES_OPERATOR_ID = 1, .RES_VALUE = "7", .RES_STATE = "A"}, "tester")
            Context.SaveChanges()
        End Using
        Service.TmtRulesClone(RuleId, 1, 1, "tester")
        ' The clone is found under the same name, and the only row whose id differs from the
        ' source rule is taken.
        CloneId = Service.TmtRulesFind(1, 1, 1, Name).Single(Function(x) x.RUL_ID <> RuleId).RUL_ID
        Using Context As New MaintenanceContext
            ' Single requires the clone to have exactly one restriction, and it has to carry the
            ' copied value "7".
            Assert.Equal("7", Context.TMT_RESTRICTIONS.Single(Function(x) x.RES_RULE_ID = CloneId).RES_VALUE)
        End Using
        ' Cloning a rule id that does not exist throws with "no existe".
        Assert.Contains("no existe", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtRulesClone(-1, 1, 1, "tester")).Message)
    End Sub

    <Fact>
    Public Sub ItemUnitAndReplenishLocationRefuseRepeatsAndUnknownPositions()
        ' Seed item SKU-1002 is found by its code, and only its id is kept.
        Dim ItemId = Service.TmtMaterialMasterGetList(1, 0, 0, Nothing, "SKU-1002", Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single.MAI_ID
        ' Unit of measure 2 holds 12 eaches at the ratio 12/1.
        Dim Unit As New VMT_ITEM_UOMS_VO1 With {.ITU_ITEM_ID = ItemId, .ITU_UOM_ID = 2, .ITU_NUMERATOR_VALUE = 12, .ITU_DENOMINATOR_VALUE = 1, .ITU_EACH_VALUE = 12}
        ' The insert returns the new id, which is stored in the same object so the repeat below
        ' and the lookups use it.
        Unit.ITU_ID = Service.TmtMaterialMasterInsertUoms(Unit, "tester")
        ' The item already has unit 2, so a second insert throws "ya tiene".
        Assert.Contains("ya tiene", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtMaterialMasterInsertUoms(Unit, "tester")).Message)
        Assert.True(Service.TmtGetListItemUoms(ItemId).Single(Function(u) u.ITU_ID = Unit.ITU_ID).ITU_EACH_VALUE = 12D)
        Service.TmtMaterialMasterDeleteUoms(Unit.ITU_ID, "tester")
        ' An unknown position code is refused with a message that names the code.
        Assert.Contains("NO-EXISTE", Assert.ThrowsAny(Of Exception)(Sub() Service.TmtMaterialMasterCreateReplenishLocations(1, 1, "NO-EXISTE", ItemId, 1, 5, "tester")).Message)
        Dim Id = Service.TmtMaterialMasterCreateReplenishLocations(1, 1, "PA-02-10-1", ItemId, 1, 5, "tester")
        ' The replenish location lists the code of seed position PA-02-10-1.
        Assert.Equal("PA-02-10-1", Service.TmtGetListReplenishLocations(ItemId).Single(Function(r) r.RPL_ID = Id).RCP_CODE)
        Service.TmtMaterialMasterDeleteReplenishLocations(Id, "tester")
    End Sub

    ''' <summary>The outbound strategy screen from its menu row (006's CreateEditTobStrategiesForm on 001's grid): three new
    ''' lines, the first with its task strategy picked in its combo cell and saved with Agregar, the second picked and left
    ''' by a click on the first (Mono's grid validates no row on a click), the third picked and Guardar clicked at once (the
    ''' click takes the focus from the grid, whose row validation saves the line), are in the database when Guardar's
    ''' message shows and listed with their picks after it, with no error box, and Agregar adds a line again. The column shows the strategies'
    ''' names (a new line the list's "-"), a saved line's opened combo its own; the default box has its caption. The Down
    ''' arrow on that new line's combo gives no error (Mono showed a second, empty row for it) and Cerrar closes the form.</summary>
    <Fact>
    Public Sub OutboundStrategyKeepsTheStrategiesPickedInItsNewLines()
        Dim Lifo, Fefo As TMT_STRATEGIES
        Using Context As New MaintenanceContext
            ' Two active strategies of task type 1 are made as extra picks besides the seed
            ' strategy 1.
            Lifo = New TmtStrategiesDao(Context).Create(New TMT_STRATEGIES With {.STR_NAME = NewName("LIFO "), .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_TASK_TYPE_ID = 1, .STR_STATE = "A"}, "tester")
            Fefo = New TmtStrategiesDao(Context).Create(New TMT_STRATEGIES With {.STR_NAME = NewName("FEFO "), .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_TASK_TYPE_ID = 1, .STR_STATE = "A"}, "tester")
            Context.SaveChanges()
        End Using
        ' The timer polls every 200 ms for message boxes, which would otherwise block the test
        ' while the form waits for an answer.
        Dim ctx As New FensaLia.SecurityContext, Messages As New List(Of String), Yes As New Timer With {.Interval = 200}
        Dim Name = NewName("EST "), Written As New List(Of Integer) ' the strategy's lines in the database at each message
        ' Logging in as admin with depot 1 and owner 1 gives the form its owner and depot.
        ctx.Login("admin", "admin", Nothing, Nothing, New FensaLia.TMT_DEPOTS With {.DPT_ID = 1}, New FensaLia.TMT_OWNERS With {.OWN_ID = 1}, "t")
        ' On each tick every open message box is recorded by its private text field. The lines
        ' saved so far are counted for the strategy with this test's name (id 0 when none exists),
        ' and the box is answered Yes.
        AddHandler Yes.Tick, Sub()
                                 For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                     Messages.Add(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m))
                                     Written.Add(Service.TobStrategyLinesGetListCount(Service.TobStrategiesGetList(1, 1, 0, Name, Nothing, Nothing, Nothing, 0, 0, Nothing).Select(Function(o) o.STR_ID).FirstOrDefault))
                                     m.DialogResult = DialogResult.Yes
                                 Next
                             End Sub
        ' Pump keeps the message loop running for the given milliseconds, in 10 ms steps, so the
        ' form and the timer can handle their events.
        Dim Pump = Sub(ms As Integer)
                       Dim t = Now.AddMilliseconds(ms)
                       While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
                   End Sub
        Yes.Start()
        Using f As New CreateEditTobStrategiesForm(ctx)
            ' Pump lets the form finish loading before its controls are read.
            f.Show() : Pump(1000)
            Assert.Equal("Predeterminado", f.Controls.Find("LblDefault", True)(0).Text)
            f.Controls.Find("TxtName", True)(0).Text = Name
            Dim Save = CType(f.Controls.Find("BtnSave", True)(0), Button)
            ' Guardar runs once before any line is added, with only the name filled in.
            Save.PerformClick() : Pump(1500)
            ' The grid control holds the Agregar and Editar buttons and the data; its inner
            ' DataGridView holds the lines.
            Dim Grid = CType(f.Controls.Find("CCLDatagridControl", True)(0), TorreVo.CCLDatagridControl), Lines = Grid.CCLDataGridView
            For Each Pick In {1L, Lifo.STR_ID, Fefo.STR_ID} ' the seed's FIFO and the new ones
                ' Each pass adds a new line and then picks a strategy in its line-id combo.
                Grid.CCLBotonAgregar.PerformClick() : Pump(500)
                f.ActiveControl = Lines
                Lines.CurrentCell = Lines.CurrentRow.Cells("SST_LINE_ID")
                ' BeginEdit(True) opens the combo editor so that its SelectedValue can be set.
                Lines.BeginEdit(True)
                CType(Lines.EditingControl, ComboBox).SelectedValue = Pick
                If Pick = 1L Then Grid.CCLBotonAgregar.PerformClick() : Pump(500) ' saves the line and edits its next cell
                If Pick = Lifo.STR_ID Then ' a click on the FIFO line leaves it
                    ' This is the rectangle of the first row's line-id cell, where the simulated
                    ' click lands 5 pixels inside.
                    Dim Cell = Lines.GetCellDisplayRectangle(Lines.Columns("SST_LINE_ID").Index, 0, False)
                    For Each Mouse In {"OnMouseDown", "OnMouseUp"}
                        ' OnMouseDown and OnMouseUp are protected, so they are invoked by
                        ' reflection to click the first line.
                        GetType(Control).GetMethod(Mouse, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lines, {New MouseEventArgs(MouseButtons.Left, 1, Cell.X + 5, Cell.Y + 5, 0)})
                    Next
                    Pump(500)
                End If
            Next
            f.ActiveControl = Save : Save.PerformClick() : Pump(1500) ' a click on Guardar takes the focus first
            Assert.Equal(3, Written.Last) ' before "actualizada correctamente"
            ' After saving, the three lines hold the three picks, compared in sorted order.
            Assert.Equal({1L, Lifo.STR_ID, Fefo.STR_ID}, Lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("SST_LINE_ID").Value)).OrderBy(Function(x) x))
            ' Each line shows its strategy's name, and seed strategy 1 is shown as "FIFO".
            Assert.Equal({"FIFO", Lifo.STR_NAME, Fefo.STR_NAME}, Lines.Rows.Cast(Of DataGridViewRow).OrderBy(Function(r) CLng(r.Cells("SST_LINE_ID").Value)).Select(Function(r) CStr(r.Cells("SST_LINE_ID").FormattedValue)))
            Lines.CurrentCell = Lines.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("SST_LINE_ID").Value) = 1).Cells("SST_LINE_ID") ' not the last pick
            ' Editar on the FIFO line, followed by BeginEdit, opens that line's own combo.
            Grid.CCLBotonEditar.PerformClick() : Pump(500)
            Lines.BeginEdit(True)
            Assert.Equal("FIFO", CType(Lines.EditingControl, ComboBox).Text)
            ' The edit is cancelled so that nothing is changed before a further line is added.
            Lines.CancelEdit()
            Grid.CCLBotonAgregar.PerformClick() : Pump(500)
            ' The three saved lines plus the new one make four rows in the grid's data.
            Assert.Equal(4, Grid.CCLDatos.Datos.Rows.Count)
            Assert.Equal("-", CStr(Lines.CurrentRow.Cells("SST_LINE_ID").FormattedValue))
            Lines.CurrentCell = Lines.CurrentRow.Cells("SST_LINE_ID") ' the Down arrow on the new line's combo, then Cerrar
            ' OnKeyDown is protected, so the Down key reaches the grid through reflection.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lines, {New KeyEventArgs(Keys.Down)})
            CType(f.Controls.Find("BtnClose", True)(0), Button).PerformClick() : Pump(500)
            Assert.True(f.IsDisposed)
        End Using
        ' The timer stops before the count is read, so no later tick can add a message.
        Yes.Dispose()
        ' Four message boxes in total have to have shown, each answered Yes by the timer.
        Assert.Equal(4, Messages.Count)
    End Sub
End Class
