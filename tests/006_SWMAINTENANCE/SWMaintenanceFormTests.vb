Imports System.Reflection
Imports FensaLia
Imports SW_MAINTENANCE

''' <summary>006's maintenance forms as the user drives them, under Xvfb (seed: owner 1, depot 1);
''' message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class SWMaintenanceFormTests
    Implements IDisposable

    ''' <summary>
    ''' The texts of the answered message boxes, in the order they were shown; tests assert on them.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Runs every 200 ms for the whole test and closes any message box it finds, so no test blocks
    ''' on a dialog.
    ''' </summary>
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        ' The forms and the import steps read files relative to the current folder, so every test
        ' starts from the output folder.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Logs in with depot 1 and owner 1, the seeded ones; every form gets this context.
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "ALMACEN CENTRAL"}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing stops the timer, so it cannot answer dialogs after its test has ended.
        Answer.Dispose()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' The type is matched by name, and the list is copied first, because answering a box
        ' closes it and changes OpenForms while it is being read.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            ' The text is taken from the box's private msgbox_text field before the box is closed.
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' Waits by wall clock while running the message loop about every 10 ms, so timers, form loads
    ''' and posted events run during the wait.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
        ' Find with True searches nested containers too, and the first match is taken. A missing
        ' name throws IndexOutOfRangeException, and a control of another type throws
        ' InvalidCastException.
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub RatingTypesQueryListsTheTypeSearchedByName()
        Dim Name = "ESCALA " & Now.Ticks
        Dim Service As IService = New Service
        Service.TmtRatingTypesInsert(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_COLOR_NAME = "Red"}, "admin")
        Using f As New QueryRatingTypesForm(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            ' Only when SHOT is set, a screenshot of the root window is written to that path; the
            ' assertions do not depend on it.
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            ' Exactly one type matches the unique name.
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
    End Sub
    <Fact>
    Public Sub FormsOnTheAddedEntitySetsOpenFromTheMenuAndSearchWithTheirTexts()
        For Each Name In {"QueryEanStructureForm_Mod", "QueryInterfacesProcessForm", "QueryProcessInterfaceInboundSapForm", "QueryItemFieldsForm",
                          "QueryQualityStatesForm", "QueryTmtRestAttributesForm_Mod", "QueryTmtRestOperandTypesForm", "QueryTobProcessOrderTypesForm", "QueryTmtRulesForm",
                          "QueryBrandsForm", "QueryTmtItemCategoriesForm", "QueryOwnerDepotsForm", "QueryInboundWorksForm"}
            ' Each form is resolved by name from the Service assembly, with throwOnError True, so
            ' a misspelled name fails the test at once.
            Using f = CType(Activator.CreateInstance(GetType(Service).Assembly.GetType("SW_MAINTENANCE." & Name, True), ctx), Form)
                f.Show() : Pump(800)
                Dim Search = f.Controls.Find("BtnSearch", True)
                ' Forms without a BtnSearch are only opened and shown.
                If Search.Length > 0 Then CType(Search(0), Button).PerformClick() : Pump(800)
                If Name = "QueryEanStructureForm_Mod" Then Assert.Equal("Estructuras EAN", Ctl(Of Label)(f, "LblTitle").Text)
            End Using
        Next
        ' No message box may appear from opening or searching any of these forms.
        Assert.Empty(Messages)
    End Sub
    <Fact>
    Public Sub BrandAndItemCategoryAreCreatedFromTheirNewForms()
        ' The code uses the tick digits from the eleventh on, so it is unique per run.
        Dim Code = "B" & Now.Ticks.ToString.Substring(10)
        Using f As New CreateEditBrandsForm(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(500)
            ' This first save, made before a code is typed, must be refused; the text of the
            ' refusal is checked at the end as the first message.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(300)
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Ctl(Of TextBox)(f, "TxtName").Text = "Marca " & Code
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Dim Service As IService = New Service
        Assert.Equal(1, Service.TmtBrandGetListCount(1, Code, Nothing, Nothing))
        Using f As New CreateEditTmtItemCategoriesForm(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Ctl(Of TextBox)(f, "TxtName").Text = "Categoría " & Code
            ' Checking ChkLot must be stored as ITC_ITEM_LOT "Y".
            Ctl(Of CheckBox)(f, "ChkLot").Checked = True
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Assert.Equal("Y", Service.TmtItemCategoriesGetList(0, 1, 1, Code, Nothing, Nothing, Nothing, 0, 0, Nothing).Single.ITC_ITEM_LOT)
        Assert.Equal("Debe ingresar código.", Messages.First)
    End Sub
    <Fact>
    Public Sub ItemIsCreatedAndEditedThroughTheItemMaster()
        Dim Sku = "M" & Now.Ticks.ToString.Substring(8)
        Using f As New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(800)
            Ctl(Of TextBox)(f, "TxtSku").Text = Sku
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Material " & Sku
            Ctl(Of ComboBox)(f, "CmbMaterialType").SelectedValue = 1L
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
            ' Each character of "12,5" goes through the text box's OnKeyPress by reflection. Only
            ' characters the form's handler leaves unhandled are appended, so the form's key
            ' filter decides what is kept; the stored price must come out as 12.5.
            For Each c In "12,5"
                Dim Key As New KeyPressEventArgs(c)
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(Of TextBox)(f, "TxtPrice"), {Key})
                If Not Key.Handled Then Ctl(Of TextBox)(f, "TxtPrice").AppendText(c)
            Next
            For Each Name In {"CmbManageUnity", "CmbInUnity", "CmbOutUnity"} : Ctl(Of ComboBox)(f, Name).SelectedValue = 1L : Next
            Ctl(Of ComboBox)(f, "CmbPackageUnity").SelectedValue = 2L
            Ctl(Of TextBox)(f, "TxtPacking").Text = "6"
            Ctl(Of ComboBox)(f, "CmbInitialState").SelectedIndex = 1
            Ctl(Of CheckBox)(f, "ChbLot").Checked = True
            Ctl(Of ComboBox)(f, "CmbProvider").SelectedValue = 2L
            ' Setting the material type back to index 0 is expected to make the first save fail
            ' with the material type message asserted below. The type is then chosen again and the
            ' save repeated.
            Ctl(Of ComboBox)(f, "CmbMaterialType").SelectedIndex = 0
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
            Assert.Equal({"- Seleccione un Tipo de material" & vbCr}, Messages)
            Ctl(Of ComboBox)(f, "CmbMaterialType").SelectedValue = 1L
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Dim Service As IService = New Service
        Dim Item = Service.TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single
        Assert.Equal({"Y", "N"}, {Item.MAI_LOT, Item.MAI_SERIAL_NUMBER})
        Assert.Equal(12.5D, Item.MAI_PRICE)
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        Using f As New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(Item.MAI_ID, DBNull.Value))
            f.Show() : Pump(800)
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            ' Package unit 2 and provider 2 must reload as chosen; the brand, never chosen, reads
            ' 0.
            Assert.Equal({2L, 2L, 0L}, {Ctl(Of ComboBox)(f, "CmbPackageUnity").SelectedValue, Ctl(Of ComboBox)(f, "CmbProvider").SelectedValue, Ctl(Of ComboBox)(f, "CmbBrand").SelectedValue})
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1 : Pump(800)
            Assert.Equal(2L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlUnidadMedida").CantidadTotalFilasEstimadas)
            ' Every further tab is opened in turn, so each tab's load runs during the test before
            ' the edit is saved.
            For Each Page In {2, 3, 4, 5, 6, 7, 8, 9} : Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = Page : Pump(600) : Next
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Editado " & Sku
            Ctl(Of CheckBox)(f, "ChbLot").Checked = False
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Item = Service.TmtMaterialMasterGetSpific(1, Item.MAI_ID)
        ' The audit must list just the two columns changed by the edit.
        Assert.Equal({"MAI_DESCRIPTION", "MAI_LOT"}, Service.TmtGetListItemAudit(Item.MAI_ID).Select(Function(c) c.IAU_COLUMN_NAME).OrderBy(Function(c) c))
        ' Packaging 6 comes back with six decimals when formatted with the invariant culture, so
        ' the stored decimal carries that scale.
        Assert.Equal({"Editado " & Sku, "N", "6.000000"}, {Item.MAI_DESCRIPTION, Item.MAI_LOT, Item.MAI_PACKAGING.Value.ToString(Globalization.CultureInfo.InvariantCulture)})
        Assert.Equal({"- Seleccione un Tipo de material" & vbCr, "¿Desea crear el material?", "Material creado correctamente.", "¿Desea guardar los cambios del material?", "Material modificado correctamente."}, Messages)
    End Sub
    ''' <summary>Unidades de medida of an item: a new line with numerator 12 and denominator 1, saved by Agregar, is stored
    ''' with them.</summary>
    <Fact>
    Public Sub ItemMasterNewUnitIsSavedWithItsNumeratorAndDenominator()
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        ' Seeded item 1 is edited; its second tab holds the unit-of-measure grid.
        Using f As New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(1L, DBNull.Value))
            f.Show() : Pump(800)
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1 : Pump(800)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlUnidadMedida"), Lines = Grid.CCLDataGridView
            Grid.CCLBotonAgregar.PerformClick() : Pump(500)
            ' The new line becomes the current row, and unit 2 is chosen in its unit combo.
            Lines.CurrentCell = Lines.CurrentRow.Cells("ITU_UOM_ID")
            Lines.BeginEdit(True)
            CType(Lines.EditingControl, ComboBox).SelectedValue = 2L
            For Each Cell In {"ITU_NUMERATOR_VALUE", "ITU_DENOMINATOR_VALUE"}
                ' Moving the current cell commits the previous cell's edit before the next one
                ' begins.
                Lines.CurrentCell = Lines.CurrentRow.Cells(Cell)
                Lines.BeginEdit(True)
                Lines.EditingControl.Text = If(Cell = "ITU_NUMERATOR_VALUE", "12", "1")
            Next
            ' The second Agregar click saves the new line.
            Grid.CCLBotonAgregar.PerformClick() : Pump(500)
        End Using
        Assert.Equal({12D, 1D}, New Service().TmtGetListItemUoms(1).Where(Function(u) u.ITU_UOM_ID = 2).Select(Function(u) {u.ITU_NUMERATOR_VALUE, u.ITU_DENOMINATOR_VALUE}).Single)
    End Sub
    ''' <summary>A wizard's load and import steps on a sheet: the data file as step 2 writes it, the SQL*Loader stand-in with
    ''' the wizard's control file, then step 4 in the wizard window; returns step 4's processed, right and wrong counts and its log.</summary>
    Private Function Import(Name As String, Uid As String, Wizard As Type, Step4 As Type, Sheet As DataTable) As String()
        ' All files of one run share the base path Temp/Name_Uid; the loader writes its .log and
        ' .bad next to the .csv.
        Dim Files = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Temp", Name & "_" & Uid)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Files))
        IO.File.WriteAllText(Files & ".csv", InterfaceFileForm2.DataFile(Uid, 1, 1, Sheet, Sheet.Columns.Count))
        ' The port is taken from the MaintenanceContext connection string's PORT=n, so a string
        ' containing PORT=5432 gives "5432". The control file used is the one in Resources named
        ' after the interface.
        Dim Loader = Process.Start(New ProcessStartInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "SqlLoader", "SQLLDR"),
            String.Format("dalvodex/dalvodex@//127.0.0.1:{2}/dalvodex CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resources", Name & ".ctl"), Files,
                Text.RegularExpressions.Regex.Match(Configuration.ConfigurationManager.ConnectionStrings("MaintenanceContext").ConnectionString, "PORT=(\d+)").Groups(1).Value)) With {.UseShellExecute = False})
        Loader.WaitForExit()
        ' The loader's log must report every sheet row as loaded before step 4 runs.
        Assert.Contains(Sheet.Rows.Count & " Rows successfully loaded.", IO.File.ReadAllText(Files & ".log"))
        Using w = CType(Activator.CreateInstance(Wizard, ctx), Form)
            w.Show() : Pump(300)
            ' Step 4 is created late-bound as an Object and made a child of the wizard window; it
            ' is given the batch uid and the row count as a string.
            Dim f As Object = Activator.CreateInstance(Step4, ctx)
            f.MdiParent = w
            f.Initialize(ctx, Uid, Sheet.Rows.Count.ToString) : f.Show() : Pump(1500)
            ' Returns step 4's processed, right and wrong counts and its trimmed event log, in
            ' that order.
            Return {Ctl(Of Label)(f, "LblProcess").Text, Ctl(Of Label)(f, "LblRight").Text, Ctl(Of Label)(f, "LblWrong").Text, Ctl(Of TextBox)(f, "TxtEventLog").Text.Trim}
        End Using
    End Function

    Private Shared Function Sheet(Columns As String, ParamArray Rows()() As Object) As DataTable
        Dim t As New DataTable
        ' Columns are named from the comma-separated list, and each ParamArray entry becomes one
        ' row.
        For Each Name In Columns.Split(","c) : t.Columns.Add(Name) : Next
        For Each Row In Rows : t.Rows.Add(Row) : Next
        Return t
    End Function

    ''' <summary>A new item of owner 1 (type 1, unit 1), so that an import finds nothing of it yet.</summary>
    Private Shared Function NewItem(Service As IService, Sku As String) As VMT_ITEMS_VO1
        Dim o As New VMT_ITEMS_VO1 With {.MAI_OWNER_ID = 1, .MAI_SKU = Sku, .MAI_DESCRIPTION = Sku, .MAI_ITEMTYPE_ID = 1, .MAI_STATE = "A", .MAI_PRICE = 1,
            .MAI_UOM_HANDLING_ID = 1, .MAI_UOM_INBOUND_ID = 1, .MAI_UOM_OUTBOUND_ID = 1, .MAI_QA_STATE_DEFAULT = 1, .MAI_LOT = "N", .MAI_SERIAL_NUMBER = "N",
            .MAI_WEIGHING = "N", .MAI_EXPIRY_DATE = "N", .MAI_CREATED_DATE = "N"}
        ' The item is inserted for owner 1, so the imports below find a SKU that exists and has
        ' nothing else attached to it yet.
        Service.TmtMaterialMasterInsert(o, "test")
        Return o
    End Function

    <Fact>
    Public Sub ItemImportLoadsTheDataFileAndImportsTheRightLines()
        Dim Service As IService = New Service
        ' The interface sequence gives a fresh batch uid; the same uid names the files and makes
        ' the SKU unique.
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString, Sku = "IMP" & Uid
        ' Two lines are processed: one is imported, and the second is refused because its material
        ' type is unknown.
        Assert.Equal({"2", "1", "1", "Linea <2>: El tipo de material NOEXISTE no existe"},
                     Import("mntce_items", Uid, GetType(InterfaceItemsMDI), GetType(InterfaceItemsForm4), Sheet("SKU,SKU2,DESCRIPCION,TIPO,ESTADO,PRECIO,UNIDAD,LOTE,SERIAL,VENCE",
                        {Sku, Nothing, "Caja; grande ""XL""", "GEN", "A", "10.5", "UN", "Y", "N", "N"}, {Sku & "B", Nothing, "Otra", "NOEXISTE", "A", "1", "UN", "N", "N", "N"})))
        ' A description with a semicolon and embedded quotes must arrive unchanged through the
        ' data file and the loader.
        Assert.Equal("Caja; grande ""XL""", Service.TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single.MAI_DESCRIPTION)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Step 4 of the item import when the import fails (a batch id that is not a number): the error is shown,
    ''' and no counts.</summary>
    <Fact>
    Public Sub ItemImportThatFailsShowsTheErrorAndNoCounts()
        Using w As New InterfaceItemsMDI(ctx)
            w.Show() : Pump(300)
            Dim f As New InterfaceItemsForm4(ctx) With {.MdiParent = w}
            ' The batch id "x" is not a number, so the import fails; the counts label must stay
            ' hidden and exactly one message box must appear.
            f.Initialize(ctx, "x", "1") : f.Show() : Pump(1500)
            Assert.False(Ctl(Of Label)(f, "LblProcess").Visible)
        End Using
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub MarginImportGivesTheItemItsMarginOnce()
        Dim Service As IService = New Service
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString, Item = NewItem(Service, "MRG" & Uid)
        Assert.Equal({"3", "1", "2", "Linea <3>: El material MRG" & Uid & " ya tiene margen de vencimiento" & vbCrLf & "Linea <1>: El margen 1x no es un número"},
                     Import("expnmarginitems", Uid, GetType(InterfaceMarginExpirationMDI), GetType(InterfaceMarginExpirationForm4), Sheet("SKU,MARGEN", {Item.MAI_SKU, "1x"}, {Item.MAI_SKU, "15"}, {Item.MAI_SKU, "20"})))
    End Sub

    ''' <summary>Each of the four expiry-margin lists shows a margin of 7.5 as stored, and Editar + Guardar of it keeps 7.5.</summary>
    <Fact>
    Public Sub MarginListsShowTheStoredMarginAndEditarKeepsIt()
        ' One margin of 7.5 is stored in each of the four margin tables, for owner 1 and depot 1.
        Service.TmtExpnMarginItemTypesCreate(New VMT_EXPN_MARGIN_ITEM_TYPES_VO1 With {.MITT_OWNER_ID = 1, .MITT_DEPOT_ID = 1, .MITT_ITEMTYPE_ID = 2, .MITT_MARGIN_VALUE = 7.5D}, "admin")
        Service.TmtExpnMarginItemInsert(New VMT_EXPN_MARGIN_ITEMS_VO1 With {.EMIT_OWNER_ID = 1, .EMIT_DEPOT_ID = 1, .EMIT_ITEM_ID = 2, .EMIT_MARGIN_VALUE = 7.5D}, "admin")
        Service.EmcsMarginCustomerInsert(New VMT_EXPN_MARGIN_CUSTOMER_VO1 With {.EMCS_OWNER_ID = 1, .EMCS_DEPOT_ID = 1, .EMCS_CUSTOMER_ID = 2, .EMCS_MARGIN_VALUE = 7.5D}, "admin")
        Service.TmtExpnMarginCstItemsCreate(New VMT_EXPN_MARGIN_CST_ITM_VO1 With {.EMCI_OWNER_ID = 1, .EMCI_DEPOT_ID = 1, .EMCI_CUSTOMER_ID = 2, .EMCI_ITEM_ID = 2, .EMCI_MARGIN_VALUE = 7.5D}, "admin")
        For Each s In {"QueryExpnMarginItemTypesForm MITT TMT_EXPN_MARGIN_ITEM_TYPES", "QueryExpnMarginItemForm EMIT TMT_EXPN_MARGIN_ITEMS",
                       "QueryMarginCustomerForm EMCS TMT_EXPN_MARGIN_CUSTOMERS", "QueryExpnMarginCstItemsForm EMCI TMT_EXPN_MARGIN_CST_ITEMS"}
            ' Each entry holds the form name, the column prefix and the table name, separated by
            ' spaces.
            Dim Name = s.Split(" "c)(0), P = s.Split(" "c)(1), Id As Long
            Using f = CType(Activator.CreateInstance(GetType(QueryExpnMarginItemForm).Assembly.GetType("SW_MAINTENANCE." & Name, True), ctx), Form)
                f.Show() : Pump(500)
                Search(f, P & "_MARGIN_VALUE")
                ' Equals on the boxed decimal 7.5 matches only a cell whose value is a Decimal
                ' equal to it, and Single requires exactly one such row.
                Dim Row = Grid(f).CCLDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) 7.5D.Equals(r.Cells(P & "_MARGIN_VALUE").Value))
                Id = CLng(Row.Cells(P & "_ID").Value)
                Grid(f).CCLDataGridView.CurrentCell = Row.Cells(P & "_MARGIN_VALUE")
                Grid(f).CCLBotonEditar.PerformClick() : Pump(500)
                ' The editor that Editar opens is taken as the only open form whose type name
                ' starts with CreateEdit.
                Ctl(Of Button)(Application.OpenForms.Cast(Of Form).Single(Function(o) o.GetType.Name.StartsWith("CreateEdit")), "BtnSave").PerformClick() : Pump(500)
            End Using
            ' After one edit the row must be at version 2, and its margin must still read 7.5000.
            Assert.Equal("2 7.5000", Scalar(Of String)("SELECT CONCAT(" & P & "_VERSION, ' ', " & P & "_MARGIN_VALUE) FROM " & s.Split(" "c)(2) & " WHERE " & P & "_ID = :p0", Id))
        Next
    End Sub

    <Fact>
    Public Sub InboundWorkImportChecksTheWorkAndTheDates()
        Dim Service As IService = New Service
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString, Item = NewItem(Service, "IWK" & Uid)
        Service.TmtInboundWorksCreate(New TMT_INBOUND_WORKS With {.IWK_OWNER_ID = 1, .IWK_DEPOT_ID = 1, .IWK_CODE = "W" & Uid, .IWK_NAME = "Etiquetar", .IWK_ENABLED = "Y"}, "test")
        Assert.Equal({"3", "1", "2", "Linea <3>: La labor de recepción NOEXISTE no existe o no está habilitada" & vbCrLf & "Linea <1>: La fecha desde no puede ser mayor que la fecha hasta"},
                     Import("iteminbworks", Uid, GetType(InterfaceRegulatoryMDI), GetType(InterfaceRegulatoryForm4), Sheet("SKU,LABOR,DESDE,HASTA,SECUENCIA",
                        {Item.MAI_SKU, "W" & Uid, "02/01/2027", "01/01/2027", "1"}, {Item.MAI_SKU, "W" & Uid, "01/12/2026", "31/12/2026", "2"}, {Item.MAI_SKU, "NOEXISTE", "01/12/2026", "31/12/2026", "3"})))
    End Sub

    <Fact>
    Public Sub InventoryImportPutsTheLinesOnTheirLpnAtTheLocation()
        Dim Service As IService = New Service
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString, Item = NewItem(Service, "INV" & Uid)
        ' The LPN goes at PA-01-10-1, whose stock 002's tests count: it is taken away again at the end.
        Try
            Assert.Equal({"3", "1", "2", "Linea <3>: La cantidad 0 debe ser un número mayor que cero" & vbCrLf & "Linea <2>: La ubicación NOEXISTE no existe"},
                         Import("invt_inventory", Uid, GetType(InterfaceItemsIBMDI), GetType(InterfaceItemsIBForm4), Sheet("UBICACION,LPN,SKU,CANTIDAD,LOTE,VENCE,SERIAL",
                            {"PA-01-10-1", "L" & Uid, Item.MAI_SKU, "7", "L1", "31/12/2027", Nothing}, {"NOEXISTE", "L" & Uid, Item.MAI_SKU, "1", Nothing, Nothing, Nothing},
                            {"PA-01-10-1", "L" & Uid, Item.MAI_SKU, "0", Nothing, Nothing, Nothing})))
            Dim Stock = Service.TmtGetInventoryItemsQueryResultSet(Service.TmtGetInventoryItemsQueryString(1, 1, Nothing, 0, 10, Item.MAI_ID)("1")).Rows(0)
            ' The LPN must sit at the location with quantity 7, lot L1 and expiry 2027-12-31, all
            ' read as text.
            Assert.Equal({"L" & Uid, "PA-01-10-1", "7", "L1", "2027-12-31"}, {Stock("LPN_CODE"), Stock("LPN_LOCATION"), CDec(Stock("LPI_EACH_QTY")).ToString("0"), Stock("LPI_LOT"), CDate(Stock("LPI_EXPIRY_DATE")).ToString("yyyy-MM-dd")})
        Finally
            Using c As New MaintenanceContext
                ' This runs whether or not the assertions pass, so the LPN never stays at the
                ' shared location.
                c.Database.ExecuteSqlCommand("UPDATE TIN_LPNS SET LPN_DELETED = 'Y' WHERE LPN_CODE = :p0", "L" & Uid)
            End Using
        End Try
    End Sub

    ''' <summary>Step 3 of the item-location import runs CMD.EXE /c SQLLDR with the userid (user/password@//host:port/service) on
    ''' the loader's input: the stand-in, behind a SQLLDR that keeps its arguments, loads the line, and no userid is on its command line.</summary>
    <Fact>
    Public Sub ItemLocationLoadKeepsThePasswordOffTheCommandLine()
        Dim Uid = New Service().TmtInterfaceItemsGetSecuence().ToString, Dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "sqlldr-" & Now.Ticks)).FullName
        Dim Stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "SqlLoader")), Path = Environment.GetEnvironmentVariable("PATH")
        Dim Port = Text.RegularExpressions.Regex.Match(Configuration.ConfigurationManager.ConnectionStrings("MaintenanceContext").ConnectionString, "PORT=(\d+)").Groups(1).Value
        ' The wrapper records its arguments in args, then hands them to the loader stub, so the
        ' test can read the command line the step used.
        IO.File.WriteAllText(Dir & "/SQLLDR", "#!/bin/sh" & vbLf & "echo ""$@"" > " & Dir & "/args" & vbLf & "exec " & Stubs & "/SQLLDR ""$@""" & vbLf)
        Process.Start("chmod", "+x " & Dir & "/SQLLDR").WaitForExit()
        ' The step works in the current folder: its Resources and Temp, <product>.exe (SWMAINTENANCE here), whose configuration it
        ' opens, and the loader's working folder "<folder>\Temp\" (Mono makes it "<folder>/Temp\"); it reads the node from
        ' ApplicationData/<product>/appDalvodex.config, which the login writes.
        Process.Start("mkdir", "'" & Dir & "/Temp\'").WaitForExit()
        ' An empty SWMAINTENANCE.exe is created only so that the step finds the file it expects.
        IO.File.WriteAllText(Dir & "/SWMAINTENANCE.exe", "")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resources", "item_location.ctl"), IO.Directory.CreateDirectory(Dir & "/Resources").FullName & "/item_location.ctl")
        ' The data file has four columns, which is the count passed to DataFile.
        IO.File.WriteAllText(IO.Directory.CreateDirectory(Dir & "/Temp").FullName & "/item_location_" & Uid & ".csv", InterfaceFileForm2.DataFile(Uid, 1, 1, Sheet("UBICACION,SKU,MINIMO,MAXIMO", {"PA-01-10-1", "SKU1", "1", "5"}), 4))
        Dim Node = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SWMAINTENANCE")).FullName & "/appDalvodex.config"
        ' The node settings give host, port, service, user and password, with the port taken from
        ' the connection string.
        IO.File.WriteAllText(Node,
            "<configuration><appSettings><add key=""AppSettingsKeyValidated"" value=""NodeHostModified""/><add key=""NodeHost"" value=""127.0.0.1""/><add key=""NodePort"" value=""" & Port &
            """/><add key=""NodeServiceName"" value=""dalvodex""/><add key=""NodeUserName"" value=""dalvodex""/><add key=""NodePassword"" value=""dalvodex""/></appSettings></configuration>")
        IO.Directory.SetCurrentDirectory(Dir)
        ' The wrapper's folder is put first on PATH, so SQLLDR resolves to the wrapper rather than
        ' the stub.
        Environment.SetEnvironmentVariable("PATH", Dir & ":" & Stubs & ":" & Path)
        Try
            Using f As New InterfaceItemsLocationForm3(ctx)
                ' The step's private Uid is set and its ExecuteSqlLoader is called directly; the
                ' loader's output is read from the private texto field.
                GetType(InterfaceItemsLocationForm3).GetField("Uid", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, Uid)
                GetType(InterfaceItemsLocationForm3).GetMethod("ExecuteSqlLoader", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                Assert.Contains("1 Rows successfully loaded.", CStr(GetType(InterfaceItemsLocationForm3).GetField("texto", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            End Using
            ' The recorded arguments must not contain the "@//" connection form.
            Assert.DoesNotContain("@//", IO.File.ReadAllText(Dir & "/args"))
        Finally
            ' PATH, the current folder, the temporary folder and the node file are restored or
            ' removed, whatever the outcome.
            Environment.SetEnvironmentVariable("PATH", Path)
            IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            Process.Start("rm", "-rf '" & Dir & "'").WaitForExit()
            IO.File.Delete(Node)
        End Try
    End Sub

    <Fact>
    Public Sub InvoiceImportWritesTheInvoiceOfTheOrder()
        Dim Service As IService = New Service
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString
        ' PED-1001 gets the invoice; the line whose order does not exist is refused.
        Assert.Equal({"2", "1", "1", "Linea <2>: El pedido NOEXISTE no existe"},
                     Import("tob_invoices", Uid, GetType(InterfaceInvoiceMDI), GetType(InterfaceInvoiceForm4), Sheet("PEDIDO,FACTURA,FECHA", {"PED-1001", "F" & Uid, "15/12/2026"}, {"NOEXISTE", "F1", Nothing})))
        Using c As New MaintenanceContext
            ' The invoice is read back from the order itself.
            Assert.Equal("F" & Uid, c.Database.SqlQuery(Of String)("SELECT OBO_INVOICE FROM TOB_OUTBOUND_ORDERS WHERE OBO_ORDER = 'PED-1001'").Single)
        End Using
    End Sub
    ''' <summary>Editing a restriction object onto a task type that has one of the same name is refused as a duplicate.</summary>
    <Fact>
    Public Sub RestrictionObjectMovedToATaskTypeWithItsNameIsRefused()
        Dim o = Service.TmtRestrictionObjectsCreate(New TMT_RESTRICTION_OBJECTS With {.RSO_NAME = "TMT_ITEMS", .RSO_ALIAS = "I", .RSO_DESCRIPTION = "Items", .RSO_TASK_TYPE_ID = 2, .RSO_STATE = "A"}, "admin")
        Using f As New CreateEditTmtRestrictionObjectsForm(ctx, Util.ActionForm.EDIT, Service.TmtRestrictionObjectsGetById(o.RSO_ID))
            f.Show() : Pump(1500)
            Ctl(Of ComboBox)(f, "CmbTaskType").SelectedValue = 1L
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Because the move is refused, the object must stay on task type 2.
        Assert.Equal(2L, Service.TmtRestrictionObjectsGetById(o.RSO_ID).RSO_TASK_TYPE_ID)
    End Sub
    ''' <summary>Configuración de inventario: emptying the start date of a stored schedule shows the date alert.</summary>
    <Fact>
    Public Sub ItemMasterCycleCountStartDateEmptiedIsRefused()
        ' A cycle count schedule is stored for item 1, so its row can be found by the returned id.
        Dim Id = Service.CreateCycleCounting(1, "D", 1, New Date(2027, 1, 5, 8, 0, 0), New Date(2027, 2, 5, 8, 0, 0), "u", False, 1, 1, "admin")
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        Using f As New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(1L, DBNull.Value))
            f.Show() : Pump(800)
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 9 : Pump(800)
            Dim Lines = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlConfiguracionInventario").CCLDataGridView
            Dim Row = Lines.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("ICC_ID").Value) = Id)
            Lines.CurrentCell = Row.Cells("ICC_START_DATE")
            Lines.BeginEdit(True)
            ' Emptying the start date and then moving to another cell ends the edit, which is what
            ' makes the form validate the date.
            Lines.EditingControl.Text = ""
            Lines.CurrentCell = Row.Cells("ICC_USERTASK") : Pump(500)
        End Using
        ' The date-format alert must be the only message.
        Assert.Equal({"Es necesario ingresar una fecha con hora valida, utilizando el formato Dia/Mes/Año Hora:Minuto"}, Messages)
    End Sub
End Class
