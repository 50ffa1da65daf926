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
        Service.TlyInputAreasCreate(New PrivaTo.TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = 1, .INA_STATE = "A"}, "admin")
        Using f As New QueryTlyInputAreasForm_Mod(ctx)
            f.Show() : Pump(2500)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
    End Sub

    Private Shared Sub Type(c As Control, Text As String)
        c.Text = Text
        c.GetType.GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.D0)})
    End Sub

    <Fact>
    Public Sub RackPositionsFormCountsTheRangesAndCreatesThePositions()
        Using f As New CreateTlyRackPositionsForm_Mod(ctx)
            f.Show() : Pump(2500)
            Ctl(Of ComboBox)(f, "CmbSection").SelectedValue = 1L : Pump(200)
            Ctl(Of ComboBox)(f, "CmbLane").SelectedValue = 2L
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
            Assert.Equal(6, c.TLY_RACK_POSITIONS.Count(Function(o) o.RCP_LANE_ID = 2 AndAlso o.RCP_COLUMN >= 21 AndAlso o.RCP_COLUMN <= 24 AndAlso o.RCP_DELETED = "N"))
        End Using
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
        Assert.Equal("PAIS PRUEBA", New ServiceMaintenance().TmtCountriesGetByCode(Code).COU_NAME)
        Assert.Equal(Util.GetResxMessage("TmtCountriesCodeDuplicatedAlert"), Messages.Last)
    End Sub

End Class
