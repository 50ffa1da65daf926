Imports System.Reflection
Imports SW_MAINTENANCE

''' <summary>006's rule engine, outbound strategies, item master and owner/depot task types, driven as the user does.</summary>
Partial Public Class SWMaintenanceFormTests

    Private Shared Function Field(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    <Fact>
    Public Sub OperatorsWithAndWithoutOperandAreListedAndCountedByPartOfTheirName()
        Dim Service As IService = New Service, Name = "OPR" & Now.Ticks
        Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name & " MAYOR", .ROP_ALIAS = ">", .ROP_HASOPERAND = "Y", .ROP_STATE = "A"}, "test")
        Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name & " NULO", .ROP_ALIAS = "IS NULL", .ROP_HASOPERAND = "N", .ROP_STATE = "A"}, "test")
        Using f As New QueryTmtRestOperatorsForm(ctx)
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Assert.Equal({2, 2L}, {Ctl(Of DataGridView)(f, "DataGridView1").RowCount, Field(Of Long)(f, "EstimatedRowCount")})
        End Using
    End Sub

    <Fact>
    Public Sub AttributeIsCreatedOnAColumnOfItsObjectsTable()
        Dim Service As IService = New Service, Name = "ITEMS" & Now.Ticks
        Dim Obj = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = Name, .RSO_TASK_TYPE_ID = 1, .RSO_STATE = "A"}, "test")
        Using f As New CreateEditTmtRestAttributesForm_Mod(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(1000)
            Ctl(Of ComboBox)(f, "CmbTypeTask").SelectedValue = 1L
            Ctl(Of ComboBox)(f, "CmbObject").SelectedValue = Obj.RSO_ID : Pump(300)
            Ctl(Of ComboBox)(f, "CmbName").SelectedValue = "MAI_SKU"
            Ctl(Of TextBox)(f, "TxtAlias").Text = "Sku"
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Código del material"
            Ctl(Of ComboBox)(f, "CmbDataType").SelectedValue = 2L
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Assert.Equal("MAI_SKU", Service.TmtRestAttributesGetByName(Obj.RSO_ID, "MAI_SKU").RSA_NAME)
    End Sub
    <Fact>
    Public Sub RuleWithTwoRestrictionsIsSavedAndReopened()
        Dim Service As IService = New Service, Name = "REGLA" & Now.Ticks
        Dim Obj = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = "Material", .RSO_TASK_TYPE_ID = 1, .RSO_STATE = "A"}, "test")
        Dim Att = Service.TmtRestAttributesCreate(New TMT_RESTRICTION_ATTRIBUTES With {.RSA_NAME = "MAI_SKU", .RSA_ALIAS = "Sku", .RSA_OBJECT_ID = Obj.RSO_ID, .RSA_DATA_TYPE_ID = 2, .RSA_STATE = "A", .RSA_QUERYABLE = "Y"}, "test")
        Dim Opr = Service.TmtRestOperatorsCreate(New TMT_RESTRICTION_OPERATORS With {.ROP_NAME = Name, .ROP_ALIAS = "IS NOT NULL", .ROP_HASOPERAND = "N", .ROP_STATE = "A"}, "test")
        Dim RuleId As Long
        Using f As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(1500)
            Ctl(Of ComboBox)(f, "CmbTaskTypes").SelectedValue = 1L
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Dos restricciones"
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
            Ctl(Of Button)(f, "BtnCreate").PerformClick() : Pump(1500)
            RuleId = CLng(Ctl(Of Label)(f, "LblNumberValue").Text)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            For Each Row In {0, 1}
                Ctl(Of Button)(f, "BtnAddRow").PerformClick() : Pump(200)
                Grid.CurrentCell = Grid.Rows(Row).Cells("RSO_ALIAS")
                Field(Of ComboBox)(f, "CmbObjects").SelectedIndex = 0 : Field(Of ComboBox)(f, "CmbObjects").SelectedValue = Obj.RSO_ID
                Grid.Rows(Row).Cells("RES_ATTRIBUTE_ID").Value = Att.RSA_ID
                Grid.CurrentCell = Grid.Rows(Row).Cells("ROP_OPERATOR_ALIAS")
                Field(Of ComboBox)(f, "CmbOperators").SelectedIndex = 0 : Field(Of ComboBox)(f, "CmbOperators").SelectedValue = Opr.ROP_ID : Pump(200)
            Next
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Using f As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.EDIT, Service.TmtRulesGetById(RuleId))
            f.Show() : Pump(1500)
            Assert.Equal({Opr.ROP_ID, Opr.ROP_ID}, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("RES_OPERATOR_ID").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub OutboundStrategyIsCreatedFromTheMenuAndListsItsLines()
        Using f = CType(Activator.CreateInstance(GetType(CreateEditTobStrategiesForm), ctx), Form)
            f.Show() : Pump(1000)
            Ctl(Of TextBox)(f, "TxtName").Text = "ESTRATEGIA " & Now.Ticks
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Despacho por secuencia"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
            Dim Id = Field(Of VOB_STRATEGIES_VO1)(f, "o").STR_ID
            Using c As New MaintenanceContext
                c.Database.ExecuteSqlCommand("INSERT INTO TOB_STRATEGY_LINES (SST_ID, SST_STRATEGY_ID, SST_LINE_ID, SST_SEQUENCE) VALUES (:p0, :p1, 1, 2), (:p2, :p3, 1, 1)", Id * 10, Id, Id * 10 + 1, Id)
            End Using
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
            Assert.Equal({1L, 2L}, Field(Of List(Of VOB_STRATEGY_LINES_VO1))(f, "lines").Select(Function(l) l.SST_SEQUENCE))
        End Using
        Assert.Equal(4, Messages.Count)
    End Sub

    <Fact>
    Public Sub ItemMasterFromTheMenuSavesAndClosesWithoutToleranceAndPackageUnit()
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
        Ctl(Of TextBox)(f, "txtTolerancia").Focus() : Pump(100)
        Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        Assert.True(f.IsDisposed)
        Dim Item = New Service().TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single
        Assert.Null(Item.MAI_TOLERANCE)
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        f = New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(Item.MAI_ID, DBNull.Value))
        f.Show() : Pump(800)
        Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        Assert.True(f.IsDisposed)
        Assert.Equal({"¿Desea crear el material?", "Material creado correctamente.", "¿Desea guardar los cambios del material?", "Material modificado correctamente."}, Messages)
    End Sub

    <Fact>
    Public Sub OwnerDepotTaskTypeQuantityIsTypedAndSaved()
        Using c As New MaintenanceContext
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKTYPES_CONFIG (TTC_ID, TTC_TASKTYPE_ID, TTC_OWNER_ID, TTC_DEPOT_ID, TTC_TASKS_QTY, TTC_DELETED) VALUES (9231, 2, 1, 1, 0, 'N')")
        End Using
        Using f As New CreateEditTmtTaskTypesConfigForm(ctx, Util.ActionForm.EDIT, 1, 1, New VMT_TASKTYPES_CONFIG_VO1 With {.TTC_OWNER_ID = 1, .TTC_DEPOT_ID = 1})
            f.Show() : Pump(1000)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Assert.Equal({"TTC_TASKS_QTY", "TTT_NAME"}, Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).OrderBy(Function(n) n))
            Grid.Focus()
            Grid.CurrentCell = Grid.Rows(0).Cells("TTC_TASKS_QTY")
            Assert.True(Grid.BeginEdit(True))
            Grid.EditingControl.Text = "7"
            Grid.EndEdit()
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Using c As New MaintenanceContext
            Assert.Equal(7L, c.Database.SqlQuery(Of Long)("SELECT TTC_TASKS_QTY FROM TMT_TASKTYPES_CONFIG WHERE TTC_ID = 9231").Single)
        End Using
    End Sub

    <Fact>
    Public Sub OwnerDepotParametersSavedAreShownOnReopeningAndKeptByTheNextSave()
        Using c As New MaintenanceContext
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_STRATEGIES (STR_ID, STR_NAME, STR_OWNER_ID, STR_DEPOT_ID, STR_TASK_TYPE_ID, STR_STATE, STR_DELETED) VALUES (9331, 'ZONA', 1, 1, 2, 'A', 'N')")
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_STRATEGIES (STR_ID, STR_NAME, STR_OWNER_ID, STR_DEPOT_ID, STR_STATE, STR_DELETED) VALUES (9331, 'RUTA', 1, 1, 'A', 'N')")
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKTYPES_CONFIG (TTC_ID, TTC_TASKTYPE_ID, TTC_OWNER_ID, TTC_DEPOT_ID, TTC_TASKS_QTY, TTC_DELETED) VALUES (9331, 1, 1, 1, 5, 'N')")
        End Using
        Dim Boxes = {"TxtValidity", "TxtWaitMinutes", "TxtPtwInterval"}, Lists = {"CmbPtwStrategy", "CmbPckStrategy", "CmbProcessorder_type"}
        Using f As New QueryOwnerDepotsForm(ctx)
            f.Show() : Pump(800)
            For i = 0 To 2
                Ctl(Of TextBox)(f, Boxes(i)).Text = {"30", "15", "60"}(i)
                Ctl(Of ComboBox)(f, Lists(i)).SelectedValue = {9331L, 9331L, 1L}(i)
            Next
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        For Each Round In {1, 2}
            Using f As New QueryOwnerDepotsForm(ctx)
                f.Show() : Pump(800)
                Assert.Equal({"30", "15", "60", "9331", "9331", "1"}, Boxes.Select(Function(b) Ctl(Of TextBox)(f, b).Text).Concat(Lists.Select(Function(l) Convert.ToString(Ctl(Of ComboBox)(f, l).SelectedValue))))
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
            End Using
        Next
    End Sub
End Class
