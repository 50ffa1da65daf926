Imports System.Reflection
Imports FensaLia
Imports PrivaTo

''' <summary>004's maintenance forms as the user drives them, under Xvfb (seed: depot 1 with section 1,
''' owner 1); message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class MaintenanceFormTests
    Implements IDisposable

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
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

    ''' <summary>Pumps until the condition holds (the forms load their lists on a worker), 15 s at most.</summary>
    Private Shared Sub WaitFor(Condition As Func(Of Boolean))
        Dim t = Now.AddSeconds(15)
        While Not Condition() AndAlso Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Every form the menu can open (a New(SecurityContext) constructor) shows, loads its
    ''' lists and, where it is a grid query, searches without an error box.</summary>
    <Fact>
    Public Sub EveryMenuFormOpensWithoutErrors()
        Dim failed As New List(Of String)
        For Each t In GetType(ServiceMaintenance).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor({GetType(SecurityContext).MakeByRefType()}) IsNot Nothing)
            Messages.Clear()
            Try
                Using f = CType(Activator.CreateInstance(t, ctx), Form)
                    f.Show() : Pump(1500)
                    If TypeOf f Is TorreVo.CCLIDatagridControl Then CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(300)
                End Using
            Catch ex As Exception
                failed.Add(t.Name & ": " & Util.GetInnerExceptionMessage2(ex))
            End Try
            If Messages.Count > 0 Then failed.Add(t.Name & ": " & String.Join(" / ", Messages))
        Next
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub InputAreasQueryListsTheAreasOfTheSection()
        Dim Name = "AREA " & Now.Ticks
        Dim Service As IServiceMaintenance = New ServiceMaintenance
        Dim Section = MaintenanceRulesTests.NewSection(1)
        Service.TlyInputAreasCreate(New PrivaTo.TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = Section, .INA_STATE = "A"}, "admin")
        Using f As New QueryTlyInputAreasForm_Mod(ctx)
            f.Show() : WaitFor(Function() Ctl(Of Button)(f, "BtnSearch").Enabled)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
        MaintenanceRulesTests.SoftDelete("TLY_INPUT_AREAS", "INA", "INA_SECTION_ID = " & Section)
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    Private Shared Sub Type(c As Control, Text As String)
        c.Text = Text
        c.GetType.GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.D0)})
    End Sub

    <Fact>
    Public Sub RackPositionsFormCountsTheRangesAndCreatesThePositions()
        Dim Lane = MaintenanceRulesTests.NewLane(1)
        Dim Section = New ServiceMaintenance().TlyLanesGetById(Lane).LAN_SECTION_ID
        Using f As New CreateTlyRackPositionsForm_Mod(ctx)
            f.Show() : WaitFor(Function() Ctl(Of ComboBox)(f, "CmbUoms").DataSource IsNot Nothing) : Pump(200)
            Ctl(Of ComboBox)(f, "CmbSection").SelectedValue = Section : Pump(200)
            Ctl(Of ComboBox)(f, "CmbLane").SelectedValue = Lane
            Ctl(Of ComboBox)(f, "CmbPairOdd").SelectedValue = "I"
            Type(Ctl(Of TextBox)(f, "TxtColumnBegin"), "21")
            Type(Ctl(Of TextBox)(f, "TxtColumnEnd"), "24")
            Type(Ctl(Of TextBox)(f, "TxtHeightBegin"), "1")
            Type(Ctl(Of TextBox)(f, "TxtHeightEnd"), "3")
            Type(Ctl(Of TextBox)(f, "TxtDepthBegin"), "1")
            Type(Ctl(Of TextBox)(f, "TxtDepthEnd"), "1")
            ' Odd columns 21 and 23, three heights, one depth.
            Assert.Equal("6", Ctl(Of Label)(f, "LblTotalRackPositionsValue").Text)
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "DO"
            Ctl(Of ComboBox)(f, "CmbRackPositionTypes").SelectedValue = "A" : Pump(200)
            Assert.True(Ctl(Of ComboBox)(f, "CmbAreaInput").Visible)
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
        End Using
        Using c As New ContextMaintenance
            Assert.Equal(6, c.TLY_RACK_POSITIONS.Count(Function(o) o.RCP_LANE_ID = Lane AndAlso o.RCP_DEPOT_ID = 1))
        End Using
        MaintenanceRulesTests.SoftDelete("TLY_RACK_POSITIONS", "RCP", "RCP_LANE_ID = " & Lane)
        MaintenanceRulesTests.SoftDelete("TLY_LANES", "LAN", "LAN_ID = " & Lane)
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>The import's last step (the Excel reading before it needs OleDb, which Mono lacks)
    ''' saves the allowed rows of the checked table and skips the others.</summary>
    <Fact>
    Public Sub CustomerImportSavesTheAllowedRowsOnly()
        Dim Uid = "IMP" & Now.Ticks Mod 10000000
        Dim t As New DataTable
        For Each c In {"NIT", "NOMBRE", "CONTACTO", "DIRECCION", "TELEFONO_1", "TELEFONO_2", "CORREO_ELECTRONICO", "ESTADO", "CODIGO", "EAN_13", "PERMITIDO"}
            t.Columns.Add(c, GetType(String))
        Next
        t.Columns.Add("CITY_ID", GetType(Long))
        t.Rows.Add(Uid & "A", "CLIENTE A", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, DBNull.Value, Util.GetResxMessage("TmtItemsInterfaceAllowedAlert"), 1L)
        t.Rows.Add(Uid & "B", "CLIENTE B", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, DBNull.Value, Util.GetResxMessage("TmtInterfaceNotAllowedAlert"), 1L)
        Using f As New InterfaceCustomersForm3(ctx)
            f.Initialize(ctx, New Hashtable From {{"table", t}})
            f.Show() : Pump(3000)
        End Using
        Dim Saved = New ServiceMaintenance().TmtCustomersGetByFilter(1, 0, 0, Nothing, Nothing, Nothing, Uid)
        Assert.Equal({Uid & "A"}, Saved.Select(Function(o) o.CST_UID).ToArray)
        MaintenanceRulesTests.SoftDelete("TMT_CUSTOMERS", "CST", "CST_UID LIKE '" & Uid & "%'")
    End Sub

    <Fact>
    Public Sub SecurityFormCreatesANewUserWithAFreeName()
        Dim Before = New ServiceMaintenance().TscUserGetList("Y").Count
        Using f As New SecurityFormBasic(ctx)
            f.Show() : Pump(1500)
            CType(f.GetType.GetField("_TlsUserNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(500)
        End Using
        Dim Users = New ServiceMaintenance().TscUserGetList("Y")
        Assert.Equal(Before + 1, Users.Count)
        Assert.Equal(Users.Count, Users.Select(Function(u) u.USR_NAME).Distinct.Count)
        Assert.Empty(Messages)
        Using c As New ContextMaintenance
            Call New TscUserDao(c).Delete(Users.OrderByDescending(Function(u) u.USR_ID).First, "tester")
            c.SaveChanges()
        End Using
    End Sub

    <Fact>
    Public Sub CountryIsCreatedThroughItsDialogAndADuplicateCodeIsRefused()
        Dim Code = "Z" & Now.Ticks Mod 1000
        For Each Name In {"PAIS PRUEBA", "OTRO PAIS"}
            Using f As New CreateEditTmtCountriesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
                f.Show() : Pump(300)
                Ctl(Of TextBox)(f, "COU_CODE").Text = Code
                Ctl(Of TextBox)(f, "COU_NAME").Text = Name
                Ctl(Of ComboBox)(f, "COU_STATE").SelectedValue = "A"
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            End Using
        Next
        Dim Country = New ServiceMaintenance().TmtCountriesGetByCode(Code)
        Assert.Equal("PAIS PRUEBA", Country.COU_NAME)
        Assert.Equal(Util.GetResxMessage("TmtCountriesCodeDuplicatedAlert"), Messages.Last)
        Call New ServiceMaintenance().TmtCountriesDelete(Country.COU_ID, "tester")
    End Sub

End Class
