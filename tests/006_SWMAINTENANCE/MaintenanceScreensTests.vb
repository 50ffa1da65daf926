Imports System.Reflection
Imports FensaLia
Imports SW_MAINTENANCE

''' <summary>006's query screens, ratings, menu items, label designer and SAP interface screens as the
''' user drives them, under Xvfb (seed: owner 1, depot 1); message boxes are answered Yes and their
''' texts kept in Messages, and an item search dialog takes its first row.</summary>
Public Class MaintenanceScreensTests
    Implements IDisposable

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Service As IService = New Service

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "ALMACEN PRINCIPAL"}, New TMT_OWNERS With {.OWN_ID = 1, .OWN_NAME = "PROPIETARIO A"}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = DialogResult.Yes
            ElseIf f.GetType.Name = "FindTmtItemsForm" AndAlso Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count > 0 Then
                Ctl(Of Button)(f, "BtnSelect").PerformClick()
            ElseIf f.GetType.Name = "FindTmtItemsForm" AndAlso Ctl(Of Button)(f, "BtnSearch").Enabled Then
                Ctl(Of Button)(f, "BtnSearch").PerformClick()
            End If
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Control, Name As String) As T
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Function Grid(f As Form) As TorreVo.CCLDatagridControl
        Return Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
    End Function

    ''' <summary>The values of one column of the rows a query screen shows after its Buscar.</summary>
    Private Shared Function Search(f As Form, Column As String) As List(Of String)
        Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1500)
        Dim g = Grid(f).CCLDataGridView
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(Column).Value)).ToList
    End Function

    Private Shared Function Scalar(Of T)(Sql As String, ParamArray Args() As Object) As T
        Using c As New MaintenanceContext
            Return c.Database.SqlQuery(Of T)(Sql, Args).Single
        End Using
    End Function

    <Fact>
    Public Sub QueryScreenWhoseFileImportsTorreVoShowsThisPartsTexts()
        Using f As New QueryItemFieldsForm(ctx)
            f.Show() : Pump(500)
            Assert.Equal("Buscar", Ctl(Of Button)(f, "BtnSearch").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EanStructureQueryListsTheStructureJustCreated()
        Dim Name = "ESTR " & Now.Ticks
        Service.TmtEanStructureInsert(New VMT_EAN_STRUCTURE_VO1 With {.ESTR_OWNER_ID = 1, .ESTR_DEPOT_ID = 1, .ESTR_EAN_ID = 1, .ESTR_EAN_LENGTH = 13, .ESTR_DESCRIPTION = Name}, "admin")
        Using f As New QueryEanStructureForm_Mod(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtDescription").Text = Name
            Assert.Equal({Name}, Search(f, "ESTR_DESCRIPTION"))
        End Using
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub QualityStateCreatedFromItsFormIsListed()
        Dim Code = "Q" & Now.Ticks.ToString.Substring(10)
        Using f As New CreateEditQualityStatesForm(ctx, Util.ActionForm.CREATE, Nothing)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtName").Text = "Cuarentena " & Code
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Ctl(Of ComboBox)(f, "CmbType").SelectedIndex = 1
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Using f As New QueryQualityStatesForm(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Assert.Equal({Code}, Search(f, "QST_CODE"))
        End Using
    End Sub

    <Fact>
    Public Sub MarginItemTakesTheItemPickedInTheSearch()
        Using f As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.CREATE, Nothing)
            f.Show() : Pump(500)
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(500)
            Assert.NotEqual("", Ctl(Of TextBox)(f, "TxtSku").Text)
        End Using
        Assert.Empty(Messages)
    End Sub
End Class
