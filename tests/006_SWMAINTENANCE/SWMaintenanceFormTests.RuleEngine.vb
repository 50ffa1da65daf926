Imports System.Reflection
Imports SW_MAINTENANCE

''' <summary>006's rule engine, outbound strategies, item master and owner/depot task types, driven as the user does.</summary>
Partial Public Class SWMaintenanceFormTests

    ''' <summary>
    ''' Reads a private instance field of the form by reflection, so a test can check state the form
    ''' keeps off screen. GetField here sees only fields of the form's own runtime type, not private
    ''' fields of its base classes. A wrong name makes GetField return Nothing, and the GetValue
    ''' call then throws a NullReferenceException rather than failing an assertion.
    ''' </summary>
    Private Shared Function Field(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    <Fact>
    Public Sub OperatorsWithAndWithoutOperandAreListedAndCountedByPartOfTheirName()
        ' The tick suffix makes the name unique to this run, so searching on it matches only the
        ' two operators created here: one that takes an operand and one that does not.
        Dim Service As IService = New Service, Name = "OPR" & Now.Ticks
        Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name & " MAYOR", .ROP_ALIAS = ">", .ROP_HASOPERAND = "Y", .ROP_STATE = "A"}, "test")
        Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name & " NULO", .ROP_ALIAS = "IS NULL", .ROP_HASOPERAND = "N", .ROP_STATE = "A"}, "test")
        Using f As New QueryTmtRestOperatorsForm(ctx)
            ' Pump lets the form's load run before its controls are filled in; the same pattern
            ' follows every Show and every click below.
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            ' Both array literals infer Long(), so the grid's Integer row count widens and is
            ' compared with the form's EstimatedRowCount as a number; both must be 2.
            Assert.Equal({2, 2L}, {Ctl(Of DataGridView)(f, "DataGridView1").RowCount, Field(Of Long)(f, "EstimatedRowCount")})
        End Using
    End Sub

    <Fact>
    Public Sub AttributeIsCreatedOnAColumnOfItsObjectsTable()
        ' The object is created on TMT_ITEMS for task type 1, with a unique alias, so the
        ' attribute form has an object of that table to offer.
        Dim Service As IService = New Service, Name = "ITEMS" & Now.Ticks
        Dim Obj = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = Name, .RSO_TASK_TYPE_ID = 1, .RSO_STATE = "A"}, "test")
        Using f As New CreateEditTmtRestAttributesForm_Mod(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(1000)
            Ctl(Of ComboBox)(f, "CmbTypeTask").SelectedValue = 1L
            ' The pump gives the form time to react to the object choice before CmbName is set;
            ' MAI_SKU must be among CmbName's values for that selection to take.
            Ctl(Of ComboBox)(f, "CmbObject").SelectedValue = Obj.RSO_ID : Pump(300)
            Ctl(Of ComboBox)(f, "CmbName").SelectedValue = "MAI_SKU"
            Ctl(Of TextBox)(f, "TxtAlias").Text = "Sku"
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Código del material"
            Ctl(Of ComboBox)(f, "CmbDataType").SelectedValue = 2L
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Looking the attribute up by the object's id and the column name shows that the save
        ' really stored it.
        Assert.Equal("MAI_SKU", Service.TmtRestAttributesGetByName(Obj.RSO_ID, "MAI_SKU").RSA_NAME)
        ' Once an attribute uses data type 2, that type is expected to be reported as not enabled
        ' to be deleted.
        Assert.False(Service.TmtRestDataTypesEnabledToDeleted(2L))
    End Sub
    <Fact>
    Public Sub RuleWithTwoRestrictionsIsSavedAndReopened()
        Dim Service As IService = New Service, Name = "REGLA" & Now.Ticks
        Dim Obj = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = "Material", .RSO_TASK_TYPE_ID = 1, .RSO_STATE = "A"}, "test")
        Dim Att = Service.TmtRestAttributesCreate(New TMT_RESTRICTION_ATTRIBUTES With {.RSA_NAME = "MAI_SKU", .RSA_ALIAS = "Sku", .RSA_OBJECT_ID = Obj.RSO_ID, .RSA_DATA_TYPE_ID = 2, .RSA_STATE = "A", .RSA_QUERYABLE = "Y"}, "test")
        ' The operator takes no operand, so the restriction rows below need no operand value.
        Dim Opr = Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name, .ROP_ALIAS = "IS NOT NULL", .ROP_HASOPERAND = "N", .ROP_STATE = "A"}, "test")
        Dim RuleId As Long
        Using f As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(1500)
            Ctl(Of ComboBox)(f, "CmbTaskTypes").SelectedValue = 1L
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Dos restricciones"
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
            Ctl(Of Button)(f, "BtnCreate").PerformClick() : Pump(1500)
            ' BtnCreate stores the rule and shows its number in LblNumberValue; that number is the
            ' id used to reopen the rule for editing.
            RuleId = CLng(Ctl(Of Label)(f, "LblNumberValue").Text)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Each pass adds a row and fills that row. Setting CurrentCell first ties the form's
            ' floating CmbObjects and CmbOperators combos to that row's cell before their values
            ' are chosen.
            For Each Row In {0, 1}
                Ctl(Of Button)(f, "BtnAddRow").PerformClick() : Pump(200)
                Grid.CurrentCell = Grid.Rows(Row).Cells("RSO_ALIAS")
                Field(Of ComboBox)(f, "CmbObjects").SelectedIndex = 0 : Field(Of ComboBox)(f, "CmbObjects").SelectedValue = Obj.RSO_ID
                ' The attribute id is written straight into the cell rather than picked through a
                ' combo.
                Grid.Rows(Row).Cells("RES_ATTRIBUTE_ID").Value = Att.RSA_ID
                Grid.CurrentCell = Grid.Rows(Row).Cells("ROP_OPERATOR_ALIAS")
                Field(Of ComboBox)(f, "CmbOperators").SelectedIndex = 0 : Field(Of ComboBox)(f, "CmbOperators").SelectedValue = Opr.ROP_ID : Pump(200)
            Next
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Using f As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.EDIT, Service.TmtRulesGetById(RuleId))
            f.Show() : Pump(1500)
            ' Reopened in EDIT mode, both rows must read back the chosen operator, in grid order,
            ' which shows that both restrictions were stored.
            Assert.Equal({Opr.ROP_ID, Opr.ROP_ID}, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("RES_OPERATOR_ID").Value)))
        End Using
    End Sub
    <Fact>
    Public Sub UnlinkingAStrategysFirstRuleNumbersTheOthersFromOne()
        Dim Id As Long
        Using c As New MaintenanceContext
            ' The strategy, three rules and their links are all built on one context and written
            ' by a single SaveChanges. The links get sequences 1, 2 and 3.
            Id = New TmtStrategiesDao(c).Create(New TMT_STRATEGIES With {.STR_NAME = "EST" & Now.Ticks, .STR_OWNER_ID = 1, .STR_DEPOT_ID = 1, .STR_TASK_TYPE_ID = 1, .STR_STATE = "A"}, "test").STR_ID
            For s = 1 To 3
                Dim r = New TmtRulesDao(c).Create(New TMT_RULES With {.RUL_NAME = "R" & s, .RUL_TASK_TYPE_ID = 1, .RUL_OWNER_ID = 1, .RUL_DEPOT_ID = 1, .RUL_STATE = "A"}, "test")
                Call New TmtStrategyRulesDao(c).Create(New TMT_STRATEGY_RULES With {.SRL_STRATEGY_ID = Id, .SRL_RULE_ID = r.RUL_ID, .SRL_SEQUENCE = s}, "test")
            Next
            c.SaveChanges()
        End Using
        ' The timer answers the AddTmtRulesForm dialog that BtnEdit opens. It polls every 200 ms
        ' and clicks Save only once that button is enabled. It stops itself before clicking, so it
        ' clicks just once, and it must be started before BtnEdit is pressed.
        Dim Save As New Timer With {.Interval = 200}
        AddHandler Save.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of AddTmtRulesForm).FirstOrDefault
                                  If d IsNot Nothing AndAlso Ctl(Of Button)(d, "BtnSave").Enabled Then Save.Stop() : Ctl(Of Button)(d, "BtnSave").PerformClick()
                              End Sub
        Using f As New CreateEditTmtStrategiesForm_01(ctx, Util.ActionForm.EDIT, New Service().TmtStrategiesGetById(Id))
            f.Show() : Pump(1500)
            Ctl(Of Button)(f, "BtnUnlink").PerformClick()
            ' Rules linked as 1, 2, 3 lose the first one, and the two that remain must be
            ' renumbered 1 and 2 rather than keeping 2 and 3.
            Assert.Equal({1L, 2L}, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("SRL_SEQUENCE").Value)))
            Save.Start() : Ctl(Of Button)(f, "BtnEdit").PerformClick() ' the first rule, edited, stays first
            Assert.Equal({1L, 2L}, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("SRL_SEQUENCE").Value)))
            Ctl(Of ComboBox)(f, "CmbTaskType").SelectedValue = 2L : Pump(500) ' its rules deleted, each may be linked again
            ' hRules is the form's private Hashtable of linked rules; after the task type changes
            ' it must hold nothing.
            Assert.Empty(Field(Of Hashtable)(f, "hRules"))
        End Using
    End Sub

    <Fact>
    Public Sub OutboundStrategyIsCreatedFromTheMenuAndListsItsLines()
        ' The form is built through its constructor that takes only the security context, as the
        ' menu does.
        Using f = CType(Activator.CreateInstance(GetType(CreateEditTobStrategiesForm), ctx), Form)
            f.Show() : Pump(1000)
            Ctl(Of TextBox)(f, "TxtName").Text = "ESTRATEGIA " & Now.Ticks
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Despacho por secuencia"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
            ' The first save creates the strategy; the form's private field o then carries its id.
            Dim Id = Field(Of VOB_STRATEGIES_VO1)(f, "o").STR_ID
            Using c As New MaintenanceContext
                ' Two lines are inserted directly, with sequence 2 first and sequence 1 second.
                ' Their ids come from the strategy id, so that for Id 5 the lines are 50 and 51
                ' and differ from any other strategy's lines.
                c.Database.ExecuteSqlCommand("INSERT INTO TOB_STRATEGY_LINES (SST_ID, SST_STRATEGY_ID, SST_LINE_ID, SST_SEQUENCE) VALUES (:p0, :p1, 1, 2), (:p2, :p3, 1, 1)", Id * 10, Id, Id * 10 + 1, Id)
            End Using
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
            ' After the second save the form's lines list must come back ordered by sequence, not
            ' in insert order.
            Assert.Equal({1L, 2L}, Field(Of List(Of VOB_STRATEGY_LINES_VO1))(f, "lines").Select(Function(l) l.SST_SEQUENCE))
        End Using
        ' Both saves' message boxes are answered by the Answer timer, and four texts are expected
        ' in all.
        Assert.Equal(4, Messages.Count)
    End Sub

    <Fact>
    Public Sub ItemMasterFromTheMenuSavesAndClosesWithoutToleranceAndPackageUnit()
        ' Taking the tick string from its ninth character keeps the SKU short while still unique
        ' per run.
        Dim Sku = "T" & Now.Ticks.ToString.Substring(8)
        Dim f = CType(Activator.CreateInstance(GetType(CreateMaterialMasterForm_Mod), ctx), Form)
        f.Show() : Pump(800)
        Ctl(Of TextBox)(f, "TxtSku").Text = Sku
        Ctl(Of TextBox)(f, "TxtDescription").Text = "Sin tolerancia"
        Ctl(Of ComboBox)(f, "CmbMaterialType").SelectedValue = 1L
        Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
        Ctl(Of TextBox)(f, "TxtPrice").Text = "3"
        For Each Name In {"CmbManageUnity", "CmbInUnity", "CmbOutUnity"} : Ctl(Of ComboBox)(f, Name).SelectedValue = 1L : Next
        Ctl(Of ComboBox)(f, "CmbInitialState").SelectedIndex = 1
        ' The tolerance box gets focus but stays empty, so the save must store MAI_TOLERANCE as
        ' null. No package unit is chosen either.
        Ctl(Of TextBox)(f, "txtTolerancia").Focus() : Pump(100)
        Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        ' The form is not in a Using block because a successful save is expected to close and
        ' dispose it; IsDisposed proves that.
        Assert.True(f.IsDisposed)
        Dim Item = New Service().TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single
        Assert.Null(Item.MAI_TOLERANCE)
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        ' The EDIT constructor takes the selected row: a one-row table with the item's MAI_ID and
        ' a null MAI_CATEGORY_ID. Rows.Add returns that DataRow.
        f = New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(Item.MAI_ID, DBNull.Value))
        f.Show() : Pump(800)
        Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        Assert.True(f.IsDisposed)
        ' The exact list shows one confirmation and one success text for the create and for the
        ' edit, and no validation message in between.
        Assert.Equal({"¿Desea crear el material?", "Material creado correctamente.", "¿Desea guardar los cambios del material?", "Material modificado correctamente."}, Messages)
    End Sub

    <Fact>
    Public Sub OwnerDepotTaskTypeQuantityIsTypedAndSaved()
        Using c As New MaintenanceContext
            ' A config row with a fixed id and quantity 0, for task type 2 of owner 1 and depot 1,
            ' is seeded directly so the grid has a row to edit.
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKTYPES_CONFIG (TTC_ID, TTC_TASKTYPE_ID, TTC_OWNER_ID, TTC_DEPOT_ID, TTC_TASKS_QTY, TTC_DELETED) VALUES (9231, 2, 1, 1, 0, 'N')")
        End Using
        Using f As New CreateEditTmtTaskTypesConfigForm(ctx, Util.ActionForm.EDIT, 1, 1, New VMT_TASKTYPES_CONFIG_VO1 With {.TTC_OWNER_ID = 1, .TTC_DEPOT_ID = 1})
            f.Show() : Pump(1000)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' The visible column names are sorted, so the check does not depend on display order:
            ' only the task type name and the quantity may be shown.
            Assert.Equal({"TTC_TASKS_QTY", "TTT_NAME"}, Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).OrderBy(Function(n) n))
            Grid.Focus()
            Grid.CurrentCell = Grid.Rows(0).Cells("TTC_TASKS_QTY")
            ' BeginEdit must succeed, which proves the quantity cell is editable. The value is
            ' then typed through the editing control, as a user types it, and committed by
            ' EndEdit.
            Assert.True(Grid.BeginEdit(True))
            Grid.EditingControl.Text = "7"
            Grid.EndEdit()
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Using c As New MaintenanceContext
            Assert.Equal(7L, c.Database.SqlQuery(Of Long)("SELECT TTC_TASKS_QTY FROM TMT_TASKTYPES_CONFIG WHERE TTC_ID = 9231").Single)
        End Using
    End Sub

    ''' <summary>A task type linked with quantity 0 gets 5 under Tarea › Editar; back on the form Guardar saves the
    ''' parameters, which reopening shows and saves again.</summary>
    <Fact>
    Public Sub OwnerDepotParametersSavedAreShownOnReopeningAndKeptByTheNextSave()
        Using c As New MaintenanceContext
            ' A work strategy and an outbound strategy share id 9331, so the strategy combos can
            ' select that value. The config row, with quantity 0, gives Tarea › Editar a task type
            ' to change.
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_STRATEGIES (STR_ID, STR_NAME, STR_OWNER_ID, STR_DEPOT_ID, STR_TASK_TYPE_ID, STR_STATE, STR_DELETED) VALUES (9331, 'ZONA', 1, 1, 2, 'A', 'N')")
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_STRATEGIES (STR_ID, STR_NAME, STR_OWNER_ID, STR_DEPOT_ID, STR_STATE, STR_DELETED) VALUES (9331, 'RUTA', 1, 1, 'A', 'N')")
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKTYPES_CONFIG (TTC_ID, TTC_TASKTYPE_ID, TTC_OWNER_ID, TTC_DEPOT_ID, TTC_TASKS_QTY, TTC_DELETED) VALUES (9331, 1, 1, 1, 0, 'N')")
        End Using
        ' Boxes and Lists pair by index with the values typed below and with the values checked on
        ' reopening.
        Dim Boxes = {"TxtValidity", "TxtWaitMinutes", "TxtPtwInterval"}, Lists = {"CmbPtwStrategy", "CmbPckStrategy", "CmbProcessorder_type"}
        Dim Edit As New Timer With {.Interval = 300}
        ' The handler waits until the config form is open and its grid has rows, because setting
        ' the cell any earlier would fail. It then stops the timer and saves quantity 5 once.
        AddHandler Edit.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of CreateEditTmtTaskTypesConfigForm).FirstOrDefault, Grid = If(d Is Nothing, Nothing, Ctl(Of DataGridView)(d, "DataGridView1"))
                                  If Grid Is Nothing OrElse Grid.RowCount = 0 Then Exit Sub
                                  Edit.Stop()
                                  Grid.Rows(0).Cells("TTC_TASKS_QTY").Value = 5L
                                  Ctl(Of Button)(d, "BtnSave").PerformClick()
                              End Sub
        Using f As New QueryOwnerDepotsForm(ctx)
            f.Show() : Pump(800)
            ' The timer starts after the task tab is selected and before BtnEdit is pressed,
            ' because it is what completes the dialog that BtnEdit opens.
            Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "TabTask") : Edit.Start()
            Ctl(Of Button)(f, "BtnEdit").PerformClick() : Pump(300)
            For i = 0 To 2
                Ctl(Of TextBox)(f, Boxes(i)).Text = {"30", "15", "60"}(i)
                ' Both strategy combos take the seeded id 9331; the process order type takes 1.
                Ctl(Of ComboBox)(f, Lists(i)).SelectedValue = {9331L, 9331L, 1L}(i)
            Next
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        ' The first round shows the saved values on reopening. The second shows that the save made
        ' in the first round kept them.
        For Each Round In {1, 2}
            Using f As New QueryOwnerDepotsForm(ctx)
                f.Show() : Pump(800)
                Assert.Equal({"30", "15", "60", "9331", "9331", "1"}, Boxes.Select(Function(b) Ctl(Of TextBox)(f, b).Text).Concat(Lists.Select(Function(l) Convert.ToString(Ctl(Of ComboBox)(f, l).SelectedValue))))
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
            End Using
        Next
    End Sub

    ''' <summary>Rule RuleId with two attributes of TMT_ITEMS, opened for editing on the tab TabName: Add is pressed
    ''' once for each attribute, which the search dialog picks, then Body works on the form and Guardar saves it.
    ''' Returns the attributes' ids.</summary>
    Private Function EditRuleAddingTwoSortCriteria(RuleId As Long, TabName As String, Add As Action(Of Form), Body As Action(Of Form)) As Long()
        Dim Service As IService = New Service
        ' Each call creates a fresh object and two attributes. Atts keeps their ids in the order
        ' MAI_SKU, MAI_DESCRIPTION, which is also the order in which they are picked.
        Dim Obj = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = "Material", .RSO_TASK_TYPE_ID = 1, .RSO_STATE = "A"}, "test")
        Dim Atts = {"MAI_SKU", "MAI_DESCRIPTION"}.Select(Function(n) Service.TmtRestAttributesCreate(New TMT_RESTRICTION_ATTRIBUTES With {.RSA_NAME = n, .RSA_ALIAS = n, .RSA_OBJECT_ID = Obj.RSO_ID, .RSA_DATA_TYPE_ID = 2, .RSA_STATE = "A", .RSA_QUERYABLE = "Y"}, "test").RSA_ID).ToArray
        Using c As New MaintenanceContext
            ' The rule is inserted with the caller's id, so each test queries its own criteria by
            ' that id.
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_RULES (RUL_ID, RUL_NAME, RUL_DESCRIPTION, RUL_TASK_TYPE_ID, RUL_OWNER_ID, RUL_DEPOT_ID, RUL_STATE, RUL_DELETED) VALUES (" & RuleId & ", 'ORDEN', 'Por material', 1, 1, 1, 'A', 'N')")
        End Using
        ' Pick is shared with the timer: the loop below uses Pick itself as its control variable,
        ' so the handler always selects the attribute of the current Add.
        Dim Pick As Long
        Dim Find As New Timer With {.Interval = 100}
        ' The timer is never stopped while the form is open, so it answers both search dialogs. It
        ' waits until BtnSearch is enabled, searches, then makes current the row whose RSA_ID
        ' equals Pick.
        AddHandler Find.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindTmtRestrictionSortCriteriaForm).FirstOrDefault
                                  If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Exit Sub
                                  Ctl(Of Button)(d, "BtnSearch").PerformClick()
                                  Dim Rows = Ctl(Of DataGridView)(d, "DataGridView1")
                                  ' The first visible cell is used because a DataGridView refuses
                                  ' a hidden cell as its current cell. First throws if the search
                                  ' did not list Pick.
                                  Rows.CurrentCell = Rows.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, VMT_RESTRICTION_OBJECTS_VO1).RSA_ID = Pick).Cells.Cast(Of DataGridViewCell).First(Function(x) x.Visible)
                                  Ctl(Of Button)(d, "BtnSelect").PerformClick()
                              End Sub
        Find.Start()
        Using f As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.EDIT, Service.TmtRulesGetById(RuleId))
            f.Show() : Pump(1500)
            Ctl(Of TabControl)(f, "Tabs").SelectedTab = Ctl(Of TabPage)(f, TabName) : Pump(500)
            For Each Pick In Atts
                ' The pump after each Add gives the timer time to open a search, select and close
                ' the dialog before the next Add.
                Add(f) : Pump(800)
            Next
            Body(f)
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        ' The timer is disposed only after the form is closed, so it cannot tick into a later
        ' test.
        Find.Dispose()
        Return Atts
    End Function

    ''' <summary>The rule's sort criteria tab: Agregar picks an attribute in the search dialog; two criteria are
    ''' listed with orders 1 and 2, and Guardar saves them with the first one's order type changed in the grid's combo.</summary>
    <Fact>
    Public Sub RuleSortCriteriaAreAddedInOrderAndTheirSortTypeIsSaved()
        Dim Atts = EditRuleAddingTwoSortCriteria(9441, "TabRuleSortCriteria",
            Sub(f) Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlRulesSortCriteria").CCLBotonAgregar.PerformClick(),
            Sub(f)
                Dim Lines = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlRulesSortCriteria").CCLDataGridView
                ' Criteria added one after another get orders 1 and 2.
                Assert.Equal({1L, 2L}, Lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("RLS_ORDEN").Value)))
                Lines.CurrentCell = Lines.Rows(0).Cells("RLS_SORT_TYPE")
                Lines.BeginEdit(True)
                ' The order type is changed through the grid's combo editing control and committed
                ' by EndEdit, as a user would do it.
                CType(Lines.EditingControl, ComboBox).SelectedValue = "D"
                Lines.EndEdit() : Pump(500)
            End Sub)
        Assert.Equal(2, Messages.Count)
        Using c As New MaintenanceContext
            ' CONCAT gives each row as "order attribute type": the first must carry D and the
            ' second keep A.
            Assert.Equal({"1 " & Atts(0) & " D", "2 " & Atts(1) & " A"}, c.Database.SqlQuery(Of String)("SELECT CONCAT(RLS_ORDEN, ' ', RLS_ATTRIBUTE_ID, ' ', RLS_SORT_TYPE) FROM TMT_RULE_SORTCRITERIA WHERE RLS_RULE_ID = 9441 ORDER BY RLS_ORDEN").ToArray)
        End Using
    End Sub

    ''' <summary>Two sort criteria, the second one's order type changed to D, then Eliminar on the first: the second
    ''' is saved as order 1 and keeps its D.</summary>
    <Fact>
    Public Sub DeletingTheFirstRuleSortCriterionMovesTheNextOneUpWithItsSortType()
        Dim Atts = EditRuleAddingTwoSortCriteria(9442, "TabRuleSortCriteria",
            Sub(f) Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlRulesSortCriteria").CCLBotonAgregar.PerformClick(),
            Sub(f)
                Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlRulesSortCriteria"), Lines = Grid.CCLDataGridView
                ' The second criterion is changed to D before the first is deleted, so the check
                ' shows the type moving up with its line.
                Lines.CurrentCell = Lines.Rows(1).Cells("RLS_SORT_TYPE")
                Lines.BeginEdit(True)
                CType(Lines.EditingControl, ComboBox).SelectedValue = "D"
                Lines.EndEdit() : Pump(500)
                ' Eliminar acts on the current row, so the current cell is moved to the first
                ' criterion.
                Lines.CurrentCell = Lines.Rows(0).Cells("RLS_SORT_TYPE")
                Grid.CCLBotonEliminar.PerformClick() : Pump(800)
            End Sub)
        Using c As New MaintenanceContext
            ' Only rows not marked deleted are read: the one left must be the second attribute,
            ' now order 1, still D.
            Assert.Equal({"1 " & Atts(1) & " D"}, c.Database.SqlQuery(Of String)("SELECT CONCAT(RLS_ORDEN, ' ', RLS_ATTRIBUTE_ID, ' ', RLS_SORT_TYPE) FROM TMT_RULE_SORTCRITERIA WHERE RLS_RULE_ID = 9442 AND RLS_DELETED = 'N' ORDER BY RLS_ORDEN").ToArray)
        End Using
    End Sub

    ''' <summary>The restriction sort criteria tab: two criteria added, Eliminar on the first, and the second is saved as
    ''' order 1.</summary>
    <Fact>
    Public Sub DeletingTheFirstRestrictionSortCriterionMovesTheNextOneUp()
        Dim Atts = EditRuleAddingTwoSortCriteria(9443, "TabSortCriteria",
            Sub(f) Ctl(Of Button)(f, "BtnAddCriteria").PerformClick(),
            Sub(f)
                Dim Lines = Ctl(Of DataGridView)(f, "DataGridView2")
                ' Selection is cleared first, so BtnDelCriteria deletes only the first criterion,
                ' whatever row adding the criteria left selected.
                Lines.ClearSelection() : Lines.Rows(0).Selected = True
                Ctl(Of Button)(f, "BtnDelCriteria").PerformClick() : Pump(500)
            End Sub)
        Using c As New MaintenanceContext
            ' The remaining criterion must be the second attribute, saved with order 1.
            Assert.Equal({"1 " & Atts(1)}, c.Database.SqlQuery(Of String)("SELECT CONCAT(RSC_ORDEN, ' ', RSC_ATTRIBUTE_ID) FROM TMT_RESTRICTION_SORTCRITERIA WHERE RSC_RULE_ID = 9443 AND RSC_DELETED = 'N'").ToArray)
        End Using
    End Sub
End Class
