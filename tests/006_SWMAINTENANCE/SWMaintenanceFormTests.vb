Imports System.Reflection
Imports FensaLia
Imports SW_MAINTENANCE

''' <summary>006's maintenance forms as the user drives them, under Xvfb (seed: owner 1, depot 1);
''' message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class SWMaintenanceFormTests
    Implements IDisposable

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "ALMACEN CENTRAL"}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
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
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
    End Sub
    <Fact>
    Public Sub FormsOnTheAddedEntitySetsOpenFromTheMenuAndSearchWithTheirTexts()
        For Each Name In {"QueryEanStructureForm_Mod", "QueryInterfacesProcessForm", "QueryProcessInterfaceInboundSapForm", "QueryItemFieldsForm",
                          "QueryQualityStatesForm", "QueryTmtRestAttributesForm_Mod", "QueryTmtRestOperandTypesForm", "QueryTobProcessOrderTypesForm", "QueryTmtRulesForm",
                          "QueryBrandsForm", "QueryTmtItemCategoriesForm", "QueryOwnerDepotsForm", "QueryInboundWorksForm"}
            Using f = CType(Activator.CreateInstance(GetType(Service).Assembly.GetType("SW_MAINTENANCE." & Name, True), ctx), Form)
                f.Show() : Pump(800)
                Dim Search = f.Controls.Find("BtnSearch", True)
                If Search.Length > 0 Then CType(Search(0), Button).PerformClick() : Pump(800)
                If Name = "QueryEanStructureForm_Mod" Then Assert.Equal("Estructuras EAN", Ctl(Of Label)(f, "LblTitle").Text)
            End Using
        Next
        Assert.Empty(Messages)
    End Sub
    <Fact>
    Public Sub BrandAndItemCategoryAreCreatedFromTheirNewForms()
        Dim Code = "B" & Now.Ticks.ToString.Substring(10)
        Using f As New CreateEditBrandsForm(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(500)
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
            Ctl(Of TextBox)(f, "TxtPrice").Text = "12"
            For Each Name In {"CmbManageUnity", "CmbInUnity", "CmbOutUnity"} : Ctl(Of ComboBox)(f, Name).SelectedValue = 1L : Next
            Ctl(Of ComboBox)(f, "CmbPackageUnity").SelectedValue = 2L
            Ctl(Of TextBox)(f, "TxtPacking").Text = "6"
            Ctl(Of ComboBox)(f, "CmbInitialState").SelectedIndex = 1
            Ctl(Of CheckBox)(f, "ChbLot").Checked = True
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Dim Service As IService = New Service
        Dim Item = Service.TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single
        Assert.Equal({"Y", "N"}, {Item.MAI_LOT, Item.MAI_SERIAL_NUMBER})
        Dim Rows As New DataTable
        Rows.Columns.Add("MAI_ID", GetType(Long)) : Rows.Columns.Add("MAI_CATEGORY_ID")
        Using f As New CreateMaterialMasterForm_Mod(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(Item.MAI_ID, DBNull.Value))
            f.Show() : Pump(800)
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            Assert.Equal(2L, Ctl(Of ComboBox)(f, "CmbPackageUnity").SelectedValue)
            Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = 1 : Pump(800)
            Assert.Equal(2L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControlUnidadMedida").CantidadTotalFilasEstimadas)
            For Each Page In {2, 3, 4, 5, 7, 8, 9} : Ctl(Of TabControl)(f, "TabControl1").SelectedIndex = Page : Pump(600) : Next
            Ctl(Of TextBox)(f, "TxtDescription").Text = "Editado " & Sku
            Ctl(Of CheckBox)(f, "ChbLot").Checked = False
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(800)
        End Using
        Item = Service.TmtMaterialMasterGetSpific(1, Item.MAI_ID)
        Assert.Equal({"MAI_DESCRIPTION", "MAI_LOT"}, Service.TmtGetListItemAudit(Item.MAI_ID).Select(Function(c) c.IAU_COLUMN_NAME).OrderBy(Function(c) c))
        Assert.Equal({"Editado " & Sku, "N", "6.000000"}, {Item.MAI_DESCRIPTION, Item.MAI_LOT, Item.MAI_PACKAGING.Value.ToString(Globalization.CultureInfo.InvariantCulture)})
        Assert.Equal({"¿Desea crear el material?", "Material creado correctamente.", "¿Desea guardar los cambios del material?", "Material modificado correctamente."}, Messages)
    End Sub
    <Fact>
    Public Sub ItemImportLoadsTheDataFileAndImportsTheRightLines()
        Dim Service As IService = New Service
        Dim Uid = Service.TmtInterfaceItemsGetSecuence().ToString, Sku = "IMP" & Uid
        Dim Sheet As New DataTable
        For Each Name In {"SKU", "SKU2", "DESCRIPCION", "TIPO", "ESTADO", "PRECIO", "UNIDAD", "LOTE", "SERIAL", "VENCE"} : Sheet.Columns.Add(Name) : Next
        Sheet.Rows.Add(Sku, Nothing, "Caja; grande ""XL""", "GEN", "A", "10.5", "UN", "Y", "N", "N")
        Sheet.Rows.Add(Sku & "B", Nothing, "Otra", "NOEXISTE", "A", "1", "UN", "N", "N", "N")
        Dim Files = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Temp", "mntce_items_" & Uid)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Files))
        IO.File.WriteAllText(Files & ".csv", InterfaceFileForm2.DataFile(Uid, 1, 1, Sheet, 10))
        Dim Loader = Process.Start(New ProcessStartInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "SqlLoader", "SQLLDR"),
            String.Format("dalvodex/dalvodex@//127.0.0.1:3306/dalvodex CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resources", "mntce_items.ctl"), Files)) With {.UseShellExecute = False})
        Loader.WaitForExit()
        Assert.Contains("2 Rows successfully loaded.", IO.File.ReadAllText(Files & ".log"))
        Using Wizard As New InterfaceItemsMDI(ctx)
            Wizard.Show() : Pump(300)
            Dim Import As New InterfaceItemsForm4(ctx) With {.MdiParent = Wizard}
            Import.Initialize(ctx, Uid, "2") : Import.Show() : Pump(1500)
            Assert.Equal({"2", "1", "1"}, {Ctl(Of Label)(Import, "LblProcess").Text, Ctl(Of Label)(Import, "LblRight").Text, Ctl(Of Label)(Import, "LblWrong").Text})
            Assert.Equal("Linea <2>: El tipo de material NOEXISTE no existe", Ctl(Of TextBox)(Import, "TxtEventLog").Text.Trim)
        End Using
        Assert.Equal("Caja; grande ""XL""", Service.TmtMaterialMasterGetList(1, 0, 0, Nothing, Sku, Nothing, 0, Nothing, Nothing, Nothing, Nothing).Single.MAI_DESCRIPTION)
        Assert.Empty(Messages)
    End Sub
End Class
