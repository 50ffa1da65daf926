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
                          "QueryBrandsForm", "QueryTmtItemCategoriesForm", "QueryOwnerDepotsForm"}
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
End Class
