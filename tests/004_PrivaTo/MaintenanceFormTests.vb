Imports System.Reflection
Imports FensaLia
Imports PrivaTo

''' <summary>004's maintenance forms as the user drives them, under Xvfb (seed: depot 1 with section 1,
''' owner 1); message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class MaintenanceFormTests
    Implements IDisposable

    ''' <summary>
    ''' Texts of the message boxes that Answer_Tick closed, in the order they appeared. Tests clear
    ''' it before a step, compare its count before and after an action, or read Messages.Last for
    ''' the closing alert. xUnit builds a fresh instance of the class for each test, so the list
    ''' starts empty in every test.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' A WinForms timer raises Tick on the UI thread, and only while a message loop runs: inside
    ''' Pump, WaitFor, or the nested loop of a modal dialog. That is why a message box shown from a
    ''' click is still answered: ShowDialog's own loop dispatches these ticks. Tests also hang their
    ''' own handlers (PickRows, Close, Read, Edit, Sort) on this Tick and must remove them, or those
    ''' handlers go on acting in later steps.
    ''' </summary>
    Private WithEvents Answer As New Timer With {.Interval = 200}
    ''' <summary>
    ''' One session shared by every form a test opens. The constructor logs it in before any test
    ''' body runs.
    ''' </summary>
    Private ReadOnly ctx As New SecurityContext

    ''' <summary>
    ''' Runs before each test: it fixes the working folder, opens the session and starts answering
    ''' message boxes.
    ''' </summary>
    Public Sub New()
        ' Relative paths that the forms read then resolve against the folder holding the test
        ' assemblies, whatever folder the runner started in.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' The session has no city or plant (Nothing) and only the depot and owner with id 1,
        ' matching the seed named in the class summary. "t" is the terminal id.
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "ALMACEN CENTRAL"}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        ' The timer is started here so that a box shown during a form's Load, before the test's
        ' first Pump, is already answered.
        Answer.Start()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test. Disposing the timer stops its ticks, and with them any
    ''' handler a test left on it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
    End Sub

    ''' <summary>
    ''' Message boxes are found by their type's name rather than by a type reference. Their text is
    ''' read from the private field msgbox_text by reflection.
    ''' </summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' ToList copies the matches before the loop starts, because closing a box changes
        ' Application.OpenForms while it is being walked.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            ' Setting any DialogResult other than None closes a modal form. Yes lets a
            ' confirmation ("delete?") go ahead, and also closes plain alerts.
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' Runs the message loop for about ms milliseconds: DoEvents, then a 10 ms sleep. Pump(1500) is
    ''' roughly 150 rounds. Every timer tick, BeginInvoke callback and update that a form's worker
    ''' posts back runs inside these calls, because the tests drive everything from one thread.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        ' The sleep keeps the wait from spinning a core while nothing is queued.
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    ''' <summary>Pumps until the condition holds (the forms load their lists on a worker), 15 s at most.</summary>
    Private Shared Sub WaitFor(Condition As Func(Of Boolean))
        ' After 15 s WaitFor returns without error. The assertion that follows then fails instead
        ' of the test hanging.
        Dim t = Now.AddSeconds(15)
        ' The condition is checked before each round, so a condition that already holds costs no
        ' pumping.
        While Not Condition() AndAlso Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    ''' <summary>
    ''' Find with searchAllChildren True looks through nested panels and tabs. A missing name gives
    ''' an empty array, and (0) throws IndexOutOfRangeException. A control of another type makes
    ''' CType throw InvalidCastException.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Every form the menu can open (a New(SecurityContext) constructor) shows, loads its
    ''' lists and, where it is a grid query, searches without an error box.</summary>
    <Fact>
    Public Sub EveryMenuFormOpensWithoutErrors()
        ' Collects one line per form that threw or showed a box, so every form is tried before the
        ' single assertion at the end.
        Dim failed As New List(Of String)
        ' Takes every concrete Form in the assembly of ServiceMaintenance that has a constructor
        ' taking a SecurityContext ByRef. MakeByRefType is needed because a plain
        ' GetType(SecurityContext) does not match a ByRef parameter, and such forms would be
        ' skipped.
        For Each t In GetType(ServiceMaintenance).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor({GetType(SecurityContext).MakeByRefType()}) IsNot Nothing)
            ' Cleared per form, so each form's boxes are reported under its own name.
            Messages.Clear()
            Try
                ' Using disposes the form after its check, even when Show or the search throws.
                Using f = CType(Activator.CreateInstance(t, ctx), Form)
                    f.Show() : Pump(1500)
                    ' Grid query forms implement CCLIDatagridControl. LoadDatos(True) runs their
                    ' search, and the pump lets the rows and any error box arrive.
                    If TypeOf f Is TorreVo.CCLIDatagridControl Then CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(300)
                End Using
            Catch ex As Exception
                ' An exception from the constructor, Show or the search is recorded with the type
                ' name and does not stop the loop over the remaining forms.
                failed.Add(t.Name & ": " & Util.GetInnerExceptionMessage2(ex))
            End Try
            ' An error box counts as a failure even when nothing threw. Its texts are joined with
            ' " / ".
            If Messages.Count > 0 Then failed.Add(t.Name & ": " & String.Join(" / ", Messages))
        Next
        ' The assertion message lists every failed form, one per line.
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    ''' <summary>Security Form Basic as the menu opens it, an MDI child: Nuevo, the new user's name typed over
    ''' with the existing "operador", Tab, then a click on the description box. After each box the main window is
    ''' activated again, as the window manager does; that used to raise the name's Leave anew, and "El nombre ya existe."
    ''' came back for ever. Under Mono a click on a TextBox moves the focus twice; the box showed twice. The clicked
    ''' description box is left without the mouse (it kept it, and the next click and typing went to it).</summary>
    <Fact>
    Public Sub SecurityFormRefusesAnExistingUserNameOnceAndSavesTheCorrectedOne()
        ' Ticks Mod 100000000 leaves at most eight digits, for example "usuario12345678". This
        ' keeps the name free of users left by earlier runs.
        Dim NewName = "usuario" & Now.Ticks Mod 100000000
        ' A maximized MDI parent that stands in for the menu window hosting the form.
        Using Main As New Form With {.IsMdiContainer = True, .WindowState = FormWindowState.Maximized}
            Main.Show()
            Dim f As New SecurityFormBasic(ctx) With {.MdiParent = Main}
            f.Show() : Pump(1500)
            ' The button is reached through a non-public property. In VB, a WithEvents variable is
            ' a property backed by a field whose name starts with an underscore; other tests reach
            ' the same button through that field, _TlsUserNew.
            CType(f.GetType.GetProperty("TlsUserNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
            Dim Name = Ctl(Of TextBox)(f, "TxtUserName")
            ' Settle runs one action, then pumps 20 rounds of 100 ms (2 s). Whenever a new box has
            ' appeared, it activates Main once, as the window manager would. n moves up to the new
            ' count, so each new box causes exactly one activation. If activation raised the name
            ' check again, the box count would keep growing and the assertions below would fail.
            Dim Settle = Sub(Action As Action)
                             Dim n = Messages.Count
                             Action()
                             For k = 1 To 20
                                 Pump(100)
                                 If Messages.Count > n Then n = Messages.Count : Main.Activate()
                             Next
                         End Sub
            ' Setting Text does not move the focus, so the name check waits for the focus to leave
            ' the box.
            Settle(Sub() Name.Text = "operador")
            ' SelectNextControl from the name box moves the focus on as Tab does, which raises the
            ' box's Leave and its check.
            Settle(Sub() f.SelectNextControl(Name, True, True, True, True))
            ' Exactly two refusals are accepted here. A third would mean that reactivating the
            ' window raised the name's Leave once more.
            Assert.Equal({"El nombre ya existe.", "El nombre ya existe."}, Messages)
            ' After the refusal the focus stays on the name box, so the user can correct it.
            Assert.Same(Name, f.ActiveControl)
            ' A click on the description box as Mono gives it: button down, its button up taken by the box.
            Dim Description = Ctl(Of TextBox)(f, "TxtUserDescription")
            ' Calls the box's protected WndProc with message &H201 (WM_LBUTTONDOWN) and wParam 1
            ' (MK_LBUTTON), as a mouse press gives it. No button-up follows, as in the comment
            ' above.
            Settle(Sub() GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Description, {Message.Create(Description.Handle, &H201, New IntPtr(1), IntPtr.Zero)}))
            ' The press takes the focus off the rejected name, which raises one more refusal:
            ' three in all.
            Assert.Equal(3, Messages.Count)
            Assert.Same(Name, f.ActiveControl)
            ' The description box must not keep the mouse captured. Otherwise the next click and
            ' the typing would go to it.
            Assert.False(Description.Capture)
            ' A free name from Now.Ticks.
            Name.Text = NewName
            Settle(Sub() f.SelectNextControl(Name, True, True, True, True))
            ' With a free name the count stays at three, so no further refusal was shown.
            Assert.Equal(3, Messages.Count)
            ' The name box is disabled once the free name is accepted.
            Assert.False(Name.Enabled)
        End Using
        ' Checked through a new ContextMaintenance, so the answer comes from the database and not
        ' from the form's own context.
        Assert.True(New TscUserDao(New ContextMaintenance).ExistsUser(NewName))
    End Sub

    ''' <summary>Security Form Basic: a new user's name typed over with the existing "operador" is refused, and
    ''' closing the form then leaves "operador" to its one user.</summary>
    <Fact>
    Public Sub SecurityFormBasicKeepsARefusedUserNameUnsaved()
        ' The highest user id before the test. Any user that Nuevo creates here has a greater id
        ' and is soft-deleted at the end, whatever its name.
        Dim Last = New ContextMaintenance().TSC_USERS.Max(Function(u) u.USR_ID)
        Using f As New SecurityFormBasic(ctx)
            f.Show() : Pump(1500)
            ' Here the same Nuevo button is reached through its backing field.
            CType(f.GetType.GetField("_TlsUserNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(500)
            Dim Name = Ctl(Of TextBox)(f, "TxtUserName")
            ' The pump lets the box's text-change handlers run before the focus moves.
            Name.Text = "operador" : Pump(300)
            f.SelectNextControl(Name, True, True, True, True) : Pump(500)
        End Using
        ' Contains rather than a count, since this test does not drive the window activations that
        ' the test above controls.
        Assert.Contains("El nombre ya existe.", Messages)
        Using c As New ContextMaintenance
            ' Exactly one undeleted "operador" remains, so the refused name was not saved, not
            ' even when the form closed.
            Assert.Equal(1, c.TSC_USERS.Count(Function(u) u.USR_NAME = "operador" AndAlso u.USR_DELETED = "N"))
        End Using
        ' Removes every user with an id above Last, including the one Nuevo made.
        MaintenanceRulesTests.SoftDelete("TSC_USERS", "USR", "USR_ID > " & Last)
    End Sub

    ''' <summary>
    ''' Creates an input area with a unique name in a fresh section, then searches for that name in
    ''' the query form and expects exactly one row.
    ''' </summary>
    <Fact>
    Public Sub InputAreasQueryListsTheAreasOfTheSection()
        ' Full Ticks makes the name unique, so only the area made here can match.
        Dim Name = "AREA " & Now.Ticks
        Dim Service As IServiceMaintenance = New ServiceMaintenance
        ' A section created for this test and soft-deleted at the end.
        Dim Section = MaintenanceRulesTests.NewSection(1)
        Service.TlyInputAreasCreate(New PrivaTo.TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = Section, .INA_STATE = "A"}, "admin")
        Using f As New QueryTlyInputAreasForm_Mod(ctx)
            ' The search button's Enabled state is the signal that the form's lists have loaded.
            f.Show() : WaitFor(Function() Ctl(Of Button)(f, "BtnSearch").Enabled)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            ' The grid's estimated total row count is compared with the Long 1L: the unique name
            ' matches only the new area.
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
        ' The areas are removed before the section that holds them.
        MaintenanceRulesTests.SoftDelete("TLY_INPUT_AREAS", "INA", "INA_SECTION_ID = " & Section)
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>
    ''' Setting Text raises no key event, so OnKeyUp is called through reflection. Forms that
    ''' recompute their totals on KeyUp then react as they would to typing. Keys.D0 is just one
    ''' digit key.
    ''' </summary>
    Private Shared Sub Type(c As Control, Text As String)
        c.Text = Text
        c.GetType.GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.D0)})
    End Sub

    ''' <summary>
    ''' Fills the range fields of the rack position creator, checks the count it computes, saves,
    ''' and verifies the rows written.
    ''' </summary>
    <Fact>
    Public Sub RackPositionsFormCountsTheRangesAndCreatesThePositions()
        ' A lane made for this test. Its section is read back so the section combo can be set
        ' first.
        Dim Lane = MaintenanceRulesTests.NewLane(1)
        Dim Section = New ServiceMaintenance().TlyLanesGetById(Lane).LAN_SECTION_ID
        Using f As New CreateTlyRackPositionsForm_Mod(ctx)
            ' The units list being bound marks the end of the form's loading. The extra 200 ms
            ' lets the other lists bind too.
            f.Show() : WaitFor(Function() Ctl(Of ComboBox)(f, "CmbUoms").DataSource IsNot Nothing) : Pump(200)
            ' Choosing the section fills and enables the lane list. The pump lets that happen
            ' before the lane is set.
            Ctl(Of ComboBox)(f, "CmbSection").SelectedValue = Section : Pump(200)
            Assert.True(Ctl(Of ComboBox)(f, "CmbLane").Enabled)
            Ctl(Of ComboBox)(f, "CmbLane").SelectedValue = Lane
            Ctl(Of ComboBox)(f, "CmbPairOdd").SelectedIndex = 0
            Type(Ctl(Of TextBox)(f, "TxtColumnBegin"), "21")
            ' Columns 21 to 24 give 4 columns.
            Type(Ctl(Of TextBox)(f, "TxtColumnEnd"), "24")
            Type(Ctl(Of TextBox)(f, "TxtHeightBegin"), "1")
            Type(Ctl(Of TextBox)(f, "TxtHeightEnd"), "3")
            ' Rango 2 steps the heights from 1 to 3 as 1, then 3; the next step, 5, is past the
            ' end. Four columns times two heights times one depth gives 8.
            Type(Ctl(Of TextBox)(f, "TxtRange"), "2")
            Type(Ctl(Of TextBox)(f, "TxtDepthBegin"), "1")
            Type(Ctl(Of TextBox)(f, "TxtDepthEnd"), "1")
            ' "Todas": columns 21 to 24, heights 1 and 3 (Rango 2), one depth.
            Assert.Equal("8", Ctl(Of Label)(f, "LblTotalRackPositionsValue").Text)
            Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "DO"
            ' Rack position type "A" brings up the input area list. Its Visible state is the
            ' check.
            Ctl(Of ComboBox)(f, "CmbRackPositionTypes").SelectedValue = "A" : Pump(200)
            Assert.True(Ctl(Of ComboBox)(f, "CmbAreaInput").Visible)
            ' The pump lets the save and its alert finish before the form is disposed.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(1000)
        End Using
        Using c As New ContextMaintenance
            ' Filtering on the lane and depot 1 counts only the positions made here.
            Dim Rows = c.TLY_RACK_POSITIONS.Where(Function(o) o.RCP_LANE_ID = Lane AndAlso o.RCP_DEPOT_ID = 1).ToList
            Assert.Equal(8, Rows.Count)
            ' RCP_HEIGHT is a Short, hence 1S and 3S. Only heights 1 and 3 are expected, never 2.
            Assert.Equal({1S, 3S}, Rows.Select(Function(o) o.RCP_HEIGHT).Distinct.OrderBy(Function(x) x).ToArray)
        End Using
        ' Cleanup runs children first: positions, then the lane, then the section.
        MaintenanceRulesTests.SoftDelete("TLY_RACK_POSITIONS", "RCP", "RCP_LANE_ID = " & Lane)
        MaintenanceRulesTests.SoftDelete("TLY_LANES", "LAN", "LAN_ID = " & Lane)
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>The rack position query's Editar opens the mass edit of the three chosen positions with
    ''' the values they share (seed positions 1 to 3: rack type 1, owner 1, one LPN allowed, height 150);
    ''' an unreadable height (2,,5) typed beside the filled width and depth leaves the volume at 0 without
    ''' an error, and Guardar refuses it with one error; then Guardar saves on all three the changed allowed
    ''' LPNs and a height typed with the decimal comma through PK_MAINTENANCE.</summary>
    <Fact>
    Public Sub RackPositionQueryOpensTheMassEditWithThePositionsValuesAndSavesItOnAll()
        ' Both are set inside the timer handler while the edit dialog is open, and checked after
        ' the query form is closed.
        Dim Shown As String = Nothing, Refused As String() = Nothing
        Using f As New QueryTlyRackPositionsForm_Mod(ctx)
            ' The query's button and grid are non-public properties declared on the form's base
            ' type, so they are looked up there.
            Dim Member = Function(Name As String) f.GetType.BaseType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            f.Show() : Pump(1000)
            ' In the seed this code filter selects positions 1 to 3. The last part of Shown, "3",
            ' confirms the count.
            CType(f.GetType.GetField("TxtCode", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TextBox).Text = "-10-1"
            CType(Member("BtnSearch"), Button).PerformClick() : Pump(1500)
            Dim Grid = CType(Member("CCLDatagridControl1"), TorreVo.CCLDatagridControl)
            Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
            ' A hidden cell cannot become the current cell, so the first visible one is used.
            View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            ' Selecting every row makes Editar open the mass edit for all three positions.
            View.SelectAll()
            ' Editar shows the edit form modally and PerformClick returns only after it closes.
            ' This timer therefore polls, from inside the dialog's loop, for the form to appear.
            Dim Opened As New Timer With {.Interval = 100}
            AddHandler Opened.Tick, Sub()
                                        Dim Edit = Application.OpenForms.OfType(Of EditTlyRackPositionsForm).FirstOrDefault
                                        If Edit Is Nothing Then Exit Sub
                                        ' The timer stops first, because WaitFor and Pump dispatch
                                        ' more ticks and the handler would otherwise run again
                                        ' inside itself. ChkOwner being checked marks that the
                                        ' shared values are filled.
                                        Opened.Stop() : WaitFor(Function() Ctl(Of CheckBox)(Edit, "ChkOwner").Checked) : Pump(300)
                                        ' Rack type, owner, allowed LPNs, height and the number of
                                        ' positions, joined with "|".
                                        Shown = Ctl(Of ComboBox)(Edit, "CmbRackTypes").SelectedValue & "|" & Ctl(Of Label)(Edit, "LblOwnerValue").Text & "|" & Ctl(Of TextBox)(Edit, "TxtAllowedLpns").Text & "|" & Ctl(Of TextBox)(Edit, "TxtHeight").Text & "|" & Ctl(Of Label)(Edit, "LblRackPositionsSelectValue").Text
                                        Ctl(Of TextBox)(Edit, "TxtAllowedLpns").Text = "2"
                                        ' Before marks where the messages of the refused save
                                        ' begin.
                                        Ctl(Of TextBox)(Edit, "TxtHeight").Text = "2,,5" : Dim Before = Messages.Count
                                        ' The key-up handler is called directly with no sender or
                                        ' arguments to recompute the volume from the unreadable
                                        ' height. Per the summary, this leaves the volume at 0
                                        ' without an error.
                                        Edit.GetType.GetMethod("TxtHeight_KeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Edit, {Nothing, Nothing})
                                        ' Refused keeps only the messages shown after Before. One
                                        ' is expected.
                                        Ctl(Of Button)(Edit, "BtnSave").PerformClick() : Pump(500) : Refused = Messages.Skip(Before).ToArray
                                        ' With the decimal comma, "2,5" is read as 2.5, just as
                                        ' "150,0000" was shown for 150.
                                        Ctl(Of TextBox)(Edit, "TxtHeight").Text = "2,5"
                                        Ctl(Of Button)(Edit, "BtnSave").PerformClick() : Pump(500)
                                    End Sub
            ' Started before Editar, because the click blocks until the dialog closes.
            Opened.Start()
            Grid.CCLBotonEditar.PerformClick() : Pump(500)
            ' Disposing the poll timer after the query form's click returns stops its ticks.
            Opened.Dispose()
        End Using
        Assert.Equal("1|PROPIETARIO A|1|150,0000|3", Shown)
        Assert.Single(Refused)
        Assert.Equal(Util.GetResxMessage("TlyRackPositionsEditedAlert"), Messages.Last)
        Using c As New ContextMaintenance
            ' Each of the three positions must hold 2 allowed LPNs and a height of 2.5. CDec
            ' brings the LPN count to the Decimal type of the expected array.
            Assert.All({1L, 2L, 3L}.Select(Function(Id) c.TLY_RACK_POSITIONS.Find(Id)), Sub(Position) Assert.Equal({2D, 2.5D}, {CDec(Position.RCP_ALLOWED_LPNS), Position.RCP_HEIGHT_SIZE.Value}))
            ' Puts back the seed values that other tests read, such as the shared values and the
            ' pallet column.
            c.Database.ExecuteSqlCommand("UPDATE TLY_RACK_POSITIONS SET RCP_ALLOWED_LPNS = 1, RCP_HEIGHT_SIZE = 150 WHERE RCP_ID IN (1, 2, 3)")
        End Using
    End Sub

    ''' <summary>The rack position query's "Pallets permitidos" column shows the pallets each position allows
    ''' (seed positions 1 to 3, set to 4), not the LPNs standing in it (none).</summary>
    <Fact>
    Public Sub RackPositionQueryShowsTheAllowedPallets()
        Using c As New ContextMaintenance
            ' Setting 4 makes the allowed count differ from the number of LPNs standing in the
            ' positions (none), so the column shows one or the other.
            c.Database.ExecuteSqlCommand("UPDATE TLY_RACK_POSITIONS SET RCP_ALLOWED_LPNS = 4 WHERE RCP_ID IN (1, 2, 3)")
        End Using
        Using f As New QueryTlyRackPositionsForm_Mod(ctx)
            Dim Member = Function(Name As String) f.GetType.BaseType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            f.Show() : Pump(1000)
            CType(f.GetType.GetField("TxtCode", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TextBox).Text = "-10-1"
            CType(Member("BtnSearch"), Button).PerformClick() : Pump(1500)
            Dim View = CType(CType(Member("CCLDatagridControl1"), Control).Controls.Find("dtgControl", True)(0), DataGridView)
            Dim Column = View.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.Visible AndAlso c.HeaderText = "Pallets permitidos")
            ' The formatted text of the column, one "4" for each of the three rows.
            Assert.Equal({"4", "4", "4"}, View.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(Column.Index).FormattedValue)))
        End Using
        Using c As New ContextMaintenance
            ' Puts back the seed's single allowed LPN.
            c.Database.ExecuteSqlCommand("UPDATE TLY_RACK_POSITIONS SET RCP_ALLOWED_LPNS = 1 WHERE RCP_ID IN (1, 2, 3)")
        End Using
    End Sub

    ''' <summary>The import's last step (the Excel reading before it needs OleDb, which Mono lacks)
    ''' saves the allowed rows of the checked table and skips the others.</summary>
    <Fact>
    Public Sub CustomerImportSavesTheAllowedRowsOnly()
        ' "IMP" plus at most seven digits gives each run its own customer prefix.
        Dim Uid = "IMP" & Now.Ticks Mod 10000000
        Dim t As New DataTable
        ' The columns that the import's last step receives from the check step, all as text.
        For Each c In {"NIT", "NOMBRE", "CONTACTO", "DIRECCION", "TELEFONO_1", "TELEFONO_2", "CORREO_ELECTRONICO", "ESTADO", "CODIGO", "EAN_13", "PERMITIDO"}
            t.Columns.Add(c, GetType(String))
        Next
        ' CITY_ID is a Long, so the city id set in each row keeps that type.
        t.Columns.Add("CITY_ID", GetType(Long))
        ' Row A carries the allowed text from the resources in PERMITIDO, and row B carries the
        ' not-allowed text. Only A is expected to be saved.
        t.Rows.Add(Uid & "A", "CLIENTE A", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, DBNull.Value, Util.GetResxMessage("TmtItemsInterfaceAllowedAlert"), 1L)
        t.Rows.Add(Uid & "B", "CLIENTE B", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, DBNull.Value, Util.GetResxMessage("TmtInterfaceNotAllowedAlert"), 1L)
        Using f As New InterfaceCustomersForm3(ctx)
            ' The table is handed to the step under the key "table".
            f.Initialize(ctx, New Hashtable From {{"table", t}})
            ' Showing the step runs the import. The 3 s pump covers saving both rows.
            f.Show() : Pump(3000)
        End Using
        ' The lookup uses the Uid prefix as its last filter, so only this run's customers come
        ' back.
        Dim Saved = New ServiceMaintenance().TmtCustomersGetByFilter(1, 0, 0, Nothing, Nothing, Nothing, Uid)
        Assert.Equal({Uid & "A"}, Saved.Select(Function(o) o.CST_UID).ToArray)
        ' The LIKE pattern also removes B, in case it was saved.
        MaintenanceRulesTests.SoftDelete("TMT_CUSTOMERS", "CST", "CST_UID LIKE '" & Uid & "%'")
    End Sub

    ''' <summary>A row that fails to save (an EAN-13 of 14 digits) does not make the rows after it fail.</summary>
    <Fact>
    Public Sub CustomerImportSavesTheRowsAfterAFailedOne()
        ' The prefix "IMF" keeps this test's customers apart from those of the test above.
        Dim Uid = "IMF" & Now.Ticks Mod 10000000
        Dim t As New DataTable
        For Each c In {"NIT", "NOMBRE", "CONTACTO", "DIRECCION", "TELEFONO_1", "TELEFONO_2", "CORREO_ELECTRONICO", "ESTADO", "CODIGO", "EAN_13", "PERMITIDO"}
            t.Columns.Add(c, GetType(String))
        Next
        t.Columns.Add("CITY_ID", GetType(Long))
        ' The EAN-13 here has 14 digits, one more than the 13 the column takes, so row A is the
        ' one that fails.
        t.Rows.Add(Uid & "A", "CLIENTE A", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, "77012345678901", Util.GetResxMessage("TmtItemsInterfaceAllowedAlert"), 1L)
        t.Rows.Add(Uid & "B", "CLIENTE B", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, "A", DBNull.Value, DBNull.Value, Util.GetResxMessage("TmtItemsInterfaceAllowedAlert"), 1L)
        Using f As New InterfaceCustomersForm3(ctx)
            f.Initialize(ctx, New Hashtable From {{"table", t}})
            f.Show() : Pump(3000)
        End Using
        Dim Saved = New ServiceMaintenance().TmtCustomersGetByFilter(1, 0, 0, Nothing, Nothing, Nothing, Uid)
        ' Only B is found: the failure of A did not stop the row after it.
        Assert.Equal({Uid & "B"}, Saved.Select(Function(o) o.CST_UID).ToArray)
        MaintenanceRulesTests.SoftDelete("TMT_CUSTOMERS", "CST", "CST_UID LIKE '" & Uid & "%'")
    End Sub

    ''' <summary>The store import's check step marks a row of an unknown city not allowed (so the import
    ''' waits for the skip choice), and the last step saves the other row for the customer of its NIT.</summary>
    <Fact>
    Public Sub StoreImportChecksTheRowsAndSavesTheAllowedOne()
        ' "IMP" plus at most six digits gives a store code prefix for this run.
        Dim Code = "IMP" & Now.Ticks Mod 1000000
        ' The check step is built without a session. Initialize supplies it together with an empty
        ' file type.
        Dim Check As New InterfaceStoresForm2
        Check.Initialize(ctx, New Hashtable From {{"tipoArchivo", ""}})
        For Each c In {"NOMBRE", "CODIGO", "NIT_CLIENTE", "CIUDAD", "CONTACTO", "DIRECCION", "TELEFONO_1", "TELEFONO_2", "CORREO_ELECTRONICO", "EAN_13"}
            ' The columns are added to the form's public table after those it already has.
            Check.t.Columns.Add(c, GetType(String))
        Next
        ' The four leading values fill the four columns t already holds. Then the name, code,
        ' customer NIT and city code land in NOMBRE, CODIGO, NIT_CLIENTE and CIUDAD.
        Check.t.Rows.Add(Nothing, Nothing, DBNull.Value, DBNull.Value, "TIENDA NORTE", Code & "A", "900100200-1", "11001")
        ' City code "99999" is the unknown one. The store of "11001" is later saved with city 1.
        Check.t.Rows.Add(Nothing, Nothing, DBNull.Value, DBNull.Value, "TIENDA SUR", Code & "B", "900100200-1", "99999")
        Check.Show() : Pump(300)
        ' The unknown city makes the check fail, so the import waits for the skip choice.
        Assert.False(Check.ValidateConstrains())
        Using f As New InterfaceStoresForm3(ctx)
            ' The last step receives the parameters built by the check step, including which rows
            ' are allowed.
            f.Initialize(ctx, Check.GetParametros())
            f.Show() : Pump(3000)
        End Using
        ' Check has no Using, so it is disposed only once the last step has consumed its
        ' parameters.
        Check.Dispose()
        Using c As New ContextMaintenance
            Dim Saved = c.TMT_STORES.Where(Function(o) o.STR_CODE.StartsWith(Code)).ToList
            ' One store: code A, customer 1 (from the NIT) and city 1.
            Assert.Equal({Code & "A|1|1"}, Saved.Select(Function(o) o.STR_CODE & "|" & o.STR_CUSTOMER_ID & "|" & o.STR_CITY_ID).ToArray)
        End Using
        MaintenanceRulesTests.SoftDelete("TMT_STORES", "STR", "STR_CODE LIKE '" & Code & "%'")
    End Sub

    ''' <summary>
    ''' Nuevo alone must add one user, under a name no other user holds, without any box.
    ''' </summary>
    <Fact>
    Public Sub SecurityFormCreatesANewUserWithAFreeName()
        ' The count before Nuevo, taken with the same list call as the one after.
        Dim Before = New ServiceMaintenance().TscUserGetList("Y").Count
        Using f As New SecurityFormBasic(ctx)
            f.Show() : Pump(1500)
            CType(f.GetType.GetField("_TlsUserNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(500)
        End Using
        Dim Users = New ServiceMaintenance().TscUserGetList("Y")
        Assert.Equal(Before + 1, Users.Count)
        ' If Nuevo reused a name, the distinct count would fall below the list's count.
        Assert.Equal(Users.Count, Users.Select(Function(u) u.USR_NAME).Distinct.Count)
        Dim NewUser = Users.OrderByDescending(Function(u) u.USR_ID).First
        Assert.NotEqual(NewUser.USR_NAME & "123", NewUser.USR_PASSWORD)
        Assert.Empty(Messages)
        Using c As New ContextMaintenance
            ' "Call New ..." invokes Delete on a DAO that is never stored. SaveChanges then writes
            ' the delete.
            Call New TscUserDao(c).Delete(NewUser, "tester")
            c.SaveChanges()
        End Using
    End Sub

    ''' <summary>SecurityFormAdvanced's groups tab: Nuevo adds a group under a free name, leaving the
    ''' name box saves the typed name, Eliminar marks the group deleted.</summary>
    <Fact>
    Public Sub SecurityFormAdvancedCreatesRenamesAndDeletesAGroup()
        ' The tick suffix keeps the group name unique across runs.
        Dim Name = "GRUPO " & Now.Ticks Mod 1000000
        Using f As New SecurityFormAdvanced(ctx)
            f.Show() : Pump(1500)
            ' Each tool button is read through its underscore-prefixed backing field by the name
            ' passed in.
            Dim Click = Sub(Button As String) CType(f.GetType.GetField("_" & Button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick()
            ' Tab 1 holds the groups.
            Ctl(Of TabControl)(f, "TabMain").SelectedIndex = 1 : Pump(500)
            Click("TlsGroupsNew") : Pump(300)
            Dim Txt = CType(f.GetType.GetField("_TxtGroupsName", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TextBox)
            Txt.Text = Name
            ' OnLeave raises the box's Leave without moving the focus. The form saves the typed
            ' name on Leave.
            Txt.GetType.GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Txt, {EventArgs.Empty}) : Pump(300)
            Using c As New ContextMaintenance
                ' The group is saved under the typed name and not deleted while the form is still
                ' open.
                Assert.Equal("N", c.TSC_GROUPS.Single(Function(g) g.GRP_NAME = Name).GRP_DELETED)
            End Using
            ' Eliminar acts on the group just made, which is still the selected one.
            Click("TlsGroupsDelete") : Pump(300)
        End Using
        Using c As New ContextMaintenance
            Assert.Equal("Y", c.TSC_GROUPS.Single(Function(g) g.GRP_NAME = Name).GRP_DELETED)
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>SecurityFormAdvanced's groups tab: a group made while the name filter hides the one made before
    ''' gets a name of its own.</summary>
    <Fact>
    Public Sub SecurityFormAdvancedNamesANewGroupApartFromTheFilteredOnes()
        ' The highest group id before the test, used to find and remove the groups made here.
        Dim Last = New ContextMaintenance().TSC_GROUPS.Max(Function(g) g.GRP_ID)
        Using f As New SecurityFormAdvanced(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TabControl)(f, "TabMain").SelectedIndex = 1 : Pump(500)
            Dim Click = Sub() CType(f.GetType.GetField("_TlsGroupsNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick()
            Click() : Pump(300)
            ' The filter "ADMIN" hides the group made by the first click, so the second new group
            ' cannot see that name in the list.
            Ctl(Of TextBox)(f, "TxtGroupNameFilter").Text = "ADMIN" : Pump(300)
            Click() : Pump(300)
        End Using
        Using c As New ContextMaintenance
            Dim Made = c.TSC_GROUPS.Where(Function(g) g.GRP_ID > Last).ToList
            Assert.Equal(2, Made.Count)
            ' The two groups must differ in name even though the first was filtered out.
            Assert.NotEqual(Made(0).GRP_NAME, Made(1).GRP_NAME)
        End Using
        MaintenanceRulesTests.SoftDelete("TSC_GROUPS", "GRP", "GRP_ID > " & Last)
    End Sub

    ''' <summary>SecurityForm (administrators' groups left out): choosing a user shows it, a new group
    ''' saved with Guardar is listed among the groups it manages.</summary>
    <Fact>
    Public Sub SecurityFormShowsTheChosenUserAndListsItsNewGroup()
        Dim Before As Integer
        Using c As New ContextMaintenance
            ' The number of groups before the test, counted with the same GetList(False) call as
            ' later.
            Before = New TscGroupDao(c).GetList(False).Count
        End Using
        Using f As New SecurityForm(ctx)
            f.Show() : Pump(1500)
            Dim Users = Ctl(Of ListView)(f, "LswUsers")
            ' Selecting the list item fills the user's fields. The pump lets the selection handler
            ' run.
            Users.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "operador").Selected = True : Pump(300)
            Assert.Equal("operador", Ctl(Of TextBox)(f, "TxtUserName").Text)
            Ctl(Of TabControl)(f, "TabMain").SelectedIndex = 1 : Pump(500)
            CType(f.GetType.GetField("_TlsGroupsNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(300)
            ' Guardar saves the new group made on tab 1.
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(300)
        End Using
        Assert.Empty(Messages)
        Using c As New ContextMaintenance
            Dim Groups = New TscGroupDao(c).GetList(False)
            ' Exactly one more group appears, and the newest one is then deleted.
            Assert.Equal(Before + 1, Groups.Count)
            Call New TscGroupDao(c).Delete(Groups.OrderByDescending(Function(g) g.GRP_ID).First, "tester")
            c.SaveChanges()
        End Using
    End Sub

    ''' <summary>Answers the open pick list with the rows that show one of the names in a visible column (ticked where the
    ''' list takes several), while the returned handler stays added to Answer.</summary>
    Private Function PickRows(ParamArray Names As String()) As EventHandler
        ' The handler exits while no pick list is visible, so it simply waits over the ticks until
        ' the dialog opens.
        Dim Pick As EventHandler = Sub()
                                       Dim p = Application.OpenForms.OfType(Of PickListForm).FirstOrDefault(Function(x) x.Visible)
                                       If p Is Nothing Then Exit Sub
                                       ' The pick list's grid is the first DataGridView among the
                                       ' form's direct controls.
                                       Dim g = p.Controls.OfType(Of DataGridView).First
                                       ' A row matches when a visible cell holds a string equal to
                                       ' one of the names. Cells holding non-strings compare as
                                       ' "", which matches no name.
                                       For Each r In g.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells.Cast(Of DataGridViewCell).Any(Function(c) c.Visible AndAlso Names.Contains(CStr(If(TypeOf c.Value Is String, c.Value, "")))))
                                           ' Lists that take several rows have a "Chk" column,
                                           ' which gets ticked. Otherwise the row becomes current;
                                           ' with several matches, the last one stays current.
                                           If g.Columns.Contains("Chk") Then r.Cells("Chk").Value = True Else g.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                                       Next
                                       ' The private Accept method is called as the OK button
                                       ' would, returning the choice and closing the list.
                                       GetType(PickListForm).GetMethod("Accept", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, Nothing)
                                   End Sub
        ' The handler stays on Answer so that the next pick list is answered too. The caller
        ' removes it with the returned delegate.
        AddHandler Answer.Tick, Pick
        Return Pick
    End Function

    ''' <summary>Types the text into the first row's cell as the user does (the cell must take input),
    ''' with no other column of the grid's row type shown.</summary>
    Private Shared Sub TypeInCell(Grid As DataGridView, Column As String, Text As String)
        ' Exactly one visible, editable column is allowed, and it must be the one named. This
        ' ensures the typed text can go nowhere else.
        Assert.Equal({Column}, Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso Not c.ReadOnly).Select(Function(c) c.Name).ToArray)
        ' The first row's cell becomes current so BeginEdit opens an editor on it.
        Grid.CurrentCell = Grid.Rows(0).Cells(Column)
        ' BeginEdit(True) selects the cell's text. It returns False when the cell refuses input,
        ' which fails the test here.
        Assert.True(Grid.BeginEdit(True))
        Grid.EditingControl.Text = Text
        ' EndEdit commits the value, which runs the grid's validation handlers as leaving the cell
        ' would.
        Grid.EndEdit()
    End Sub

    ''' <summary>The printer users dialog: the printer and the user come from their pick lists, the user
    ''' is made the printer's default and Guardar saves the link.</summary>
    <Fact>
    Public Sub PrinterUsersDialogLinksAUserAsTheDefault()
        Dim Service As IServiceMaintenance = New ServiceMaintenance
        ' A printer with a unique name on plant 1, made for this test and soft-deleted at the end.
        Dim Printer = Service.TmtPrintersCreate(New PrivaTo.TMT_PRINTERS With {.PRT_NAME = "IMPRESORA " & Now.Ticks Mod 1000000, .PRT_DESCRIPTION = "PRUEBA", .PRT_PORT = "LPT9", .PRT_PLANT_ID = 1}, "tester")
        ' One handler answers both lists: the printer row in the first, admin's row in the second.
        Dim Pick = PickRows(Printer.PRT_NAME, "admin")
        Using f As New CreateEditTmtPrinterUsersForm_Mod(ctx, Util.ActionForm.CREAR)
            f.Show() : Pump(1000)
            ' BtnPrinters opens the printer list. BtnLink then opens the user list, and the chosen
            ' user fills the grid.
            Ctl(Of Button)(f, "BtnPrinters").PerformClick() : Pump(300)
            Ctl(Of Button)(f, "BtnLink").PerformClick() : Pump(300)
            ' "Y" marks the linked user as the printer's default.
            TypeInCell(Ctl(Of DataGridView)(f, "DataGridView1"), "PRM_DEFAULT", "Y")
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Removed before the checks, so no further tick can act.
        RemoveHandler Answer.Tick, Pick
        Using c As New ContextMaintenance
            Dim Link = c.TMT_PRINTER_USERS.Single(Function(o) o.PRM_PRINTER_ID = Printer.PRT_ID)
            ' The saved link must name admin, be the default, and not be deleted.
            Assert.Equal({"admin", "Y", "N"}, {c.TSC_USERS.Find(Link.PRM_USER_ID).USR_NAME, Link.PRM_DEFAULT, Link.PRM_DELETED})
        End Using
        Assert.Equal(Util.GetResxMessage("TmtPrinterUsersCreatedAlert"), Messages.Last)
        ' The link is removed before its printer.
        MaintenanceRulesTests.SoftDelete("TMT_PRINTER_USERS", "PRM", "PRM_PRINTER_ID = " & Printer.PRT_ID)
        MaintenanceRulesTests.SoftDelete("TMT_PRINTERS", "PRT", "PRT_ID = " & Printer.PRT_ID)
    End Sub

    ''' <summary>The task types per user dialog: the user and the task type come from their pick lists,
    ''' the weight typed in the grid is saved with the weighting that PK_MAINTENANCE recomputes.</summary>
    <Fact>
    Public Sub TaskTypesUsersDialogLinksATaskTypeWithItsWeight()
        ' Answers the user list with operador and the task type list with SEPARACION.
        Dim Pick = PickRows("operador", "SEPARACION")
        Using f As New CreateEditTmtTaskTypesUsersForm_Mod(ctx, Util.ActionForm.CREAR)
            f.Show() : Pump(1000)
            Ctl(Of Button)(f, "BtnUser").PerformClick() : Pump(300)
            Ctl(Of Button)(f, "BtnLink").PerformClick() : Pump(300)
            ' A whole weight within range.
            TypeInCell(Ctl(Of DataGridView)(f, "DataGridView1"), "TTU_WEIGHT", "5")
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        RemoveHandler Answer.Tick, Pick
        Using c As New ContextMaintenance
            ' User 2, owner 1 and depot 1 (the session's), among the undeleted links.
            Dim Link = c.TMT_TASKTYPES_USERS.Single(Function(o) o.TTU_USER_ID = 2 AndAlso o.TTU_OWNER_ID = 1 AndAlso o.TTU_DEPOT_ID = 1 AndAlso o.TTU_DELETED = "N")
            ' Task type 1 with weight 5, both as Decimal for one comparison.
            Assert.Equal({1D, 5D}, {CDec(Link.TTU_TASKTYPE_ID), CDec(Link.TTU_WEIGHT)})
        End Using
        Assert.Equal(Util.GetResxMessage("TmtTaskTypesUsersCreatedAlert"), Messages.Last)
        ' Clears this user's links so the next test starts without them.
        MaintenanceRulesTests.SoftDelete("TMT_TASKTYPES_USERS", "TTU", "TTU_USER_ID = 2")
    End Sub

    ''' <summary>The task types per user dialog: a weight with decimals (35,5) and one over 100 are each
    ''' refused with its message alone and reset to 0, which Guardar then refuses too.</summary>
    <Fact>
    Public Sub TaskTypesUsersDialogResetsABadWeightToZero()
        Dim Pick = PickRows("operador", "SEPARACION")
        Using f As New CreateEditTmtTaskTypesUsersForm_Mod(ctx, Util.ActionForm.CREAR)
            f.Show() : Pump(1000)
            Ctl(Of Button)(f, "BtnUser").PerformClick() : Pump(300)
            Ctl(Of Button)(f, "BtnLink").PerformClick() : Pump(300)
            ' Removed once both lists are answered, so it cannot touch the boxes counted below.
            RemoveHandler Answer.Tick, Pick
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Only the messages raised by the two weights are counted.
            Messages.Clear()
            ' "35,5" has decimals under the decimal comma, and "150" is over 100.
            For Each Weight In {"35,5", "150"}
                TypeInCell(Grid, "TTU_WEIGHT", Weight) : Pump(500)
                ' Each bad weight is reset to 0 right after its refusal.
                Assert.Equal(0D, Grid.Rows(0).Cells("TTU_WEIGHT").Value)
            Next
            Assert.Equal({"Datos no válidos", "Datos no válidos"}, Messages)
            Messages.Clear()
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Guardar refuses the zero weight with one message: the resource alert, the task type's
        ' name and a line feed.
        Assert.Equal({Util.GetResxMessage("TmtTaskTypesUsersWeightAlert") & "SEPARACION" & vbLf}, Messages)
        MaintenanceRulesTests.SoftDelete("TMT_TASKTYPES_USERS", "TTU", "TTU_USER_ID = 2")
    End Sub

    ''' <summary>The store dialog: customer from its pick list, country, department and city from the
    ''' cascading lists; Guardar creates the store, upper-casing its name.</summary>
    <Fact>
    Public Sub StoreDialogCreatesTheCustomersStoreInTheChosenCity()
        Dim Code = "T" & Now.Ticks Mod 1000000
        ' Answers the customer list with this customer. Its id, 4, is checked below.
        Dim Pick = PickRows("FERRETERIA CENTRAL")
        Using f As New CreateEditTmtStoresForm_Mod(ctx, Util.ActionForm.CREAR)
            ' The country list being bound marks that the form has loaded.
            f.Show() : WaitFor(Function() Ctl(Of ComboBox)(f, "CmbCountry").DataSource IsNot Nothing) : Pump(300)
            Ctl(Of Button)(f, "BtnCustomers").PerformClick() : Pump(300)
            ' SelectedValue needs a value of the items' own type, and a boxed Integer 1 is not
            ' equal to a Long 1, hence 1L. Each pump lets the next list fill from the choice.
            Ctl(Of ComboBox)(f, "CmbCountry").SelectedValue = 1L : Pump(200)
            Ctl(Of ComboBox)(f, "CmbDepartment").SelectedValue = 5L : Pump(200)
            Ctl(Of ComboBox)(f, "CmbCity").SelectedValue = 101L
            ' Typed in lower case. The stored name is upper-cased.
            Ctl(Of TextBox)(f, "TxtName").Text = "tienda medellin"
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        RemoveHandler Answer.Tick, Pick
        Using c As New ContextMaintenance
            Dim Store = c.TMT_STORES.Single(Function(o) o.STR_CODE = Code)
            ' All three compared as text: customer 4, city 101, and the upper-cased name.
            Assert.Equal({"4", "101", "TIENDA MEDELLIN"}, {CStr(Store.STR_CUSTOMER_ID), CStr(Store.STR_CITY_ID), Store.STR_NAME})
        End Using
        Assert.Equal(Util.GetResxMessage("TmtStoresCreatedAlert"), Messages.Last)
        MaintenanceRulesTests.SoftDelete("TMT_STORES", "STR", "STR_CODE = '" & Code & "'")
    End Sub

    ''' <summary>The grids' Agregar and Editar open the table's dialog (Editar with the columns the
    ''' dialog reads from the row); the opened dialog is closed unsaved.</summary>
    <Fact>
    Public Sub QueryGridsOpenTheirDialogsForAddAndEdit()
        Dim Opened As New List(Of String)
        ' Closes every modal form except message boxes with Cancel and records its type. Each grid
        ' is expected to open two dialogs: one for Agregar and one for Editar.
        Dim Close As EventHandler = Sub()
                                        For Each d In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso o.GetType.Name <> "MessageBoxForm").ToList
                                            Opened.Add(d.GetType.Name) : d.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
        AddHandler Answer.Tick, Close
        For Each t In {GetType(QueryTlyLanesForm_Mod), GetType(QueryTinUomsForm_Mod), GetType(QueryTlyInputAreasForm_Mod), GetType(QueryTmtStoresForm_Mod), GetType(QueryTmtCustomersForm_Mod)}
            Using f = CType(Activator.CreateInstance(t, ctx), Form)
                f.Show() : Pump(1500)
                ' The search fills the grid, so Editar has a row to work on.
                CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(500)
                Dim Grid = CType(f.Controls.Find("CCLDatagridControl1", True).FirstOrDefault, TorreVo.CCLDatagridControl)
                ' When Find gives no grid by that name, the grid is taken from the property
                ' declared on the form's base type.
                If Grid Is Nothing Then Grid = CType(t.BaseType.GetProperty("CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
                Grid.CCLBotonAgregar.PerformClick() : Pump(300)
                Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
                ' Editar needs a current row. The first visible cell of row 0 provides it.
                View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Grid.CCLBotonEditar.PerformClick() : Pump(300)
            End Using
        Next
        RemoveHandler Answer.Tick, Close
        Assert.Empty(Messages)
        ' Each dialog name appears twice, in the order the forms were tried.
        Assert.Equal({"CreateEditTlyLanesForm_Mod", "CreateEditTlyLanesForm_Mod", "CreateEditTinUomsForm_Mod", "CreateEditTinUomsForm_Mod", "CreateEditTlyInputAreasForm_Mod", "CreateEditTlyInputAreasForm_Mod",
                      "CreateEditTmtStoresForm_Mod", "CreateEditTmtStoresForm_Mod", "CreateEditTmtCustomersForm_Mod", "CreateEditTmtCustomersForm_Mod"}, Opened.ToArray)
    End Sub

    ''' <summary>
    ''' Creates a case through its dialog and finds it listed with the volume the dialog computed.
    ''' </summary>
    <Fact>
    Public Sub CaseCreatedThroughItsDialogIsListedForTheSessionsOwnerAndDepot()
        ' "K" plus at most five digits keeps the code unique.
        Dim Code = "K" & Now.Ticks Mod 100000
        Using f As New CreateEditTmtCasesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            f.Show() : Pump(300)
            Ctl(Of TextBox)(f, "CSE_CODE").Text = Code
            Ctl(Of TextBox)(f, "CSE_DESCRIPTION").Text = "CAJA PRUEBA"
            Ctl(Of TextBox)(f, "CSE_WIDTH").Text = "2"
            Ctl(Of TextBox)(f, "CSE_HEIGHT").Text = "3"
            ' Width 2, height 3 and depth 4 give a volume of 2 × 3 × 4 = 24.
            Ctl(Of TextBox)(f, "CSE_DEPTH").Text = "4"
            Ctl(Of ComboBox)(f, "CSE_STATE").SelectedValue = "A"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' The lookup with 1, 1 and the code must return exactly one active case.
        Dim Listed = New ServiceMaintenance().TmtCasesGetByFilter(1, 1, 0, 0, Nothing, Nothing, Code, "A").Single
        Assert.Equal(24D, Listed.CSE_VOLUME)
        Assert.Equal(Util.GetResxMessage("TmtCasesCreatedAlert"), Messages.Last)
        MaintenanceRulesTests.SoftDelete("TMT_CASES", "CSE", "CSE_CODE = '" & Code & "'")
    End Sub

    <Fact>
    Public Sub CountryIsCreatedThroughItsDialogAndADuplicateCodeIsRefused()
        ' Both rounds use the same code, so the second country repeats it.
        Dim Code = "Z" & Now.Ticks Mod 1000
        ' The first name is saved and the second is refused as a duplicate.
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
        ' The stored country keeps the first name.
        Assert.Equal("PAIS PRUEBA", Country.COU_NAME)
        Assert.Equal(Util.GetResxMessage("TmtCountriesCodeDuplicatedAlert"), Messages.Last)
        ' Removes the country through the service.
        Call New ServiceMaintenance().TmtCountriesDelete(Country.COU_ID, "tester")
    End Sub

    ''' <summary>The unit of measure dialog opens on the state's first entry (none chosen): saving without
    ''' choosing one asks for the state and stores nothing.</summary>
    <Fact>
    Public Sub UomDialogAsksForTheStateAndSavesNothingWithoutIt()
        ' "U" plus at most five digits.
        Dim Code = "U" & Now.Ticks Mod 100000
        Using f As New CreateEditTinUomsForm_Mod(ctx, Util.ActionForm.CREAR)
            ' The unit type list being bound marks that the form has loaded. The state combo is
            ' never touched.
            f.Show() : WaitFor(Function() Ctl(Of ComboBox)(f, "CmbUomType").DataSource IsNot Nothing) : Pump(200)
            Ctl(Of TextBox)(f, "TxtDescription").Text = "UNIDAD SIN ESTADO"
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Ctl(Of ComboBox)(f, "CmbUomType").SelectedValue = 1L
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' Contains is used because the alert is part of the first box's text.
        Assert.Contains(Util.GetResxMessage("TinUomsStateAlert"), Messages.First)
        ' No unit exists under the code.
        Assert.Null(New ServiceMaintenance().TinUomsGetByCode(1, Code))
    End Sub

    ''' <summary>The lanes query's Editar shows the chosen lane's type, order and state.</summary>
    <Fact>
    Public Sub LaneEditShowsTheLanesTypeOrderAndState()
        ' A lane with type P, order 7 and state I, values that no dialog default would give.
        Dim Section = MaintenanceRulesTests.NewSection(1)
        Dim Lane = New ServiceMaintenance().TlyLanesCreate(New PrivaTo.TLY_LANES With {.LAN_CODE = "L" & Now.Ticks Mod 100000, .LAN_DESCRIPTION = "PASILLO TIPO", .LAN_SECTION_ID = Section, .LAN_STATE = "I", .LAN_TYPE = "P", .LAN_ORDER = 7}, "tester")
        Dim Shown As String = Nothing
        ' Waits until the dialog's state list is bound, pumps so its values are set, reads type,
        ' order and state, then cancels the dialog unsaved.
        Dim Read As EventHandler = Sub()
                                       Dim d = Application.OpenForms.OfType(Of CreateEditTlyLanesForm_Mod).FirstOrDefault
                                       If d Is Nothing OrElse Ctl(Of ComboBox)(d, "CmbState").DataSource Is Nothing Then Exit Sub
                                       Pump(200)
                                       Shown = Ctl(Of ComboBox)(d, "CmbType").SelectedValue & "|" & Ctl(Of TextBox)(d, "TxtOrder").Text & "|" & Ctl(Of ComboBox)(d, "CmbState").SelectedValue
                                       d.DialogResult = DialogResult.Cancel
                                   End Sub
        AddHandler Answer.Tick, Read
        Using f As New QueryTlyLanesForm_Mod(ctx)
            f.Show() : Pump(1000)
            ' The description filter is a field on the query form's own type. It selects the lane
            ' made here.
            CType(f.GetType.GetField("TxtDescription", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TextBox).Text = "PASILLO TIPO"
            CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(500)
            Dim Grid = CType(f.GetType.BaseType.GetProperty("CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
            View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            Grid.CCLBotonEditar.PerformClick() : Pump(500)
        End Using
        RemoveHandler Answer.Tick, Read
        ' The dialog showed the stored type, order and state.
        Assert.Equal("P|7|I", Shown)
        MaintenanceRulesTests.SoftDelete("TLY_LANES", "LAN", "LAN_ID = " & Lane.LAN_ID)
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>The lane dialog refuses a code of only spaces and an order past 32767 with their alerts
    ''' and saves no lane.</summary>
    <Fact>
    Public Sub LaneDialogRefusesACodeOfSpacesAndAnOrderTooLarge()
        Dim Section = MaintenanceRulesTests.NewSection(1)
        ' A code of three spaces, and an order of 40000, past the Short limit of 32767. Each is
        ' paired with its alert.
        For Each Entry In {({"   ", "3"}, "TlyLanesCodeAlert"), ({"L" & Now.Ticks Mod 100000, "40000"}, "TlyLanesOrderAlert")}
            ' Cleared per round so each round's single message is compared alone.
            Messages.Clear()
            Using f As New CreateEditTlyLanesForm_Mod(ctx, Util.ActionForm.CREAR)
                f.Show() : WaitFor(Function() Ctl(Of ComboBox)(f, "CmbState").DataSource IsNot Nothing) : Pump(200)
                Ctl(Of TextBox)(f, "TxtDescription").Text = "PASILLO NUEVO"
                Ctl(Of ComboBox)(f, "CmbSection").SelectedValue = Section
                Ctl(Of TextBox)(f, "TxtCode").Text = Entry.Item1(0)
                Ctl(Of ComboBox)(f, "CmbType").SelectedValue = "P"
                Ctl(Of TextBox)(f, "TxtOrder").Text = Entry.Item1(1)
                Ctl(Of ComboBox)(f, "CmbState").SelectedValue = "A"
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            End Using
            ' Exactly one box per round: the alert followed by a line feed.
            Assert.Equal(Util.GetResxMessage(Entry.Item2) & vbLf, Messages.Single)
        Next
        Using c As New ContextMaintenance
            ' Neither round stored a lane in the section.
            Assert.Empty(c.TLY_LANES.Where(Function(o) o.LAN_SECTION_ID = Section).ToList)
        End Using
        MaintenanceRulesTests.SoftDelete("TLY_SECTIONS", "SEC", "SEC_ID = " & Section)
    End Sub

    ''' <summary>SecurityFormBasic's owners tab: a user added to the owner's members is saved, and so is
    ''' its delete when the form is closed right after.</summary>
    <Fact>
    Public Sub SecurityFormBasicSavesTheOwnersNewMemberAndItsDelete()
        ' Removes any earlier link of user 2 to owner 1, so the counts below start from zero.
        MaintenanceRulesTests.SoftDelete("TSC_OWNER_MEMBERS", "OWM", "OWM_OWNER_ID = 1 AND OWM_MEMBER_ID = 2")
        ' Ticks operador's row in the owner member picker and accepts. It waits over further ticks
        ' while the picker or its rows are not there yet.
        Dim Pick As EventHandler = Sub()
                                       Dim p = Application.OpenForms.OfType(Of SeleccionarPropietariosForm).FirstOrDefault(Function(x) x.Visible)
                                       If p Is Nothing Then Exit Sub
                                       Dim g = Ctl(Of DataGridView)(p, "DataGridView1")
                                       Dim r = g.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(x) CStr(x.Cells("USR_NAME").Value) = "operador")
                                       If r Is Nothing Then Exit Sub
                                       r.Cells("Chk").Value = True
                                       Ctl(Of Button)(p, "BtnAccept").PerformClick()
                                   End Sub
        AddHandler Answer.Tick, Pick
        Using f As New SecurityFormBasic(ctx)
            f.Show() : Pump(1500)
            ' The owners tab is chosen by the form's own tab enum.
            Ctl(Of TabControl)(f, "TabMain").SelectedIndex = SecurityFormBasic.Tab.TbOwners : Pump(500)
            Ctl(Of ListView)(f, "LswOwners").Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "PROPIETARIO A").Selected = True : Pump(300)
            ' The new member button opens the picker that Pick answers.
            CType(f.GetType.GetField("_TlsOwnerMembersNew", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(500)
            RemoveHandler Answer.Tick, Pick
            Using c As New ContextMaintenance
                ' The link is saved as soon as the picker closes, without Guardar.
                Assert.Equal(1, c.TSC_OWNER_MEMBERS.Count(Function(m) m.OWM_OWNER_ID = 1 AndAlso m.OWM_MEMBER_ID = 2 AndAlso m.OWM_DELETED = "N"))
            End Using
            Ctl(Of ListView)(f, "LswOwnersMembers").Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "operador").Selected = True : Pump(300)
            ' The delete is followed straight away by the form closing.
            CType(f.GetType.GetField("_TlsOwnerMembersDelete", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripButton).PerformClick() : Pump(500)
        End Using
        Assert.Empty(Messages)
        Using c As New ContextMaintenance
            ' No active link remains, so the delete was saved despite the immediate close.
            Assert.Equal(0, c.TSC_OWNER_MEMBERS.Count(Function(m) m.OWM_OWNER_ID = 1 AndAlso m.OWM_MEMBER_ID = 2 AndAlso m.OWM_DELETED = "N"))
        End Using
    End Sub

    ''' <summary>The printers query's Eliminar deletes the chosen printer and says so.</summary>
    <Fact>
    Public Sub PrinterDeletedFromTheQueryIsReportedDeleted()
        ' A printer with a unique name, so the search finds it alone.
        Dim Printer = New ServiceMaintenance().TmtPrintersCreate(New PrivaTo.TMT_PRINTERS With {.PRT_NAME = "BORRAR " & Now.Ticks Mod 1000000, .PRT_DESCRIPTION = "PRUEBA", .PRT_PORT = "LPT8", .PRT_PLANT_ID = 1}, "tester")
        Using f As New QueryTmtPrintersForm_Mod(ctx)
            f.Show() : Pump(1000)
            Ctl(Of TextBox)(f, "TxtName").Text = Printer.PRT_NAME
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
            View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            ' Answer_Tick answers the confirmation with Yes, and the delete then goes ahead.
            Grid.CCLBotonEliminar.PerformClick() : Pump(1000)
        End Using
        Using c As New ContextMaintenance
            ' The printer is marked deleted, not removed.
            Assert.Equal("Y", c.TMT_PRINTERS.Find(Printer.PRT_ID).PRT_DELETED)
        End Using
        Assert.Equal("El registro se eliminó correctamente.", Messages.Last)
    End Sub

    ''' <summary>Every menu row whose form is an MDI container (the import wizards) opens it as a
    ''' dialog: MenuFrm cannot hold an MDI container as its child.</summary>
    <Fact>
    Public Sub MenuRowsOfMdiContainersOpenAsDialogs()
        Dim Rows As List(Of String)
        Using c As New ContextMaintenance
            ' Each undeleted menu row with a form gives "assembly|form|show as dialog".
            Rows = c.Database.SqlQuery(Of String)("SELECT CONCAT(MIT_ASSEMBLY_NAME, '|', MIT_OBJECT_NAME, '|', MIT_SHOWDIALOG) FROM TMT_MENU_ITEMS WHERE MIT_DELETED = 'N' AND MIT_OBJECT_NAME IS NOT NULL").ToList
        End Using
        Dim Containers As New List(Of String)
        For Each r In Rows.Select(Function(x) x.Split("|"c))
            ' The row's DLL is loaded from the program folder, and the form is looked up by its
            ' type name.
            Dim t = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, r(0))).GetTypes.FirstOrDefault(Function(x) x.Name = r(1) AndAlso GetType(Form).IsAssignableFrom(x))
            ' Rows without such a form, or whose form lacks the ByRef SecurityContext constructor,
            ' are skipped.
            If t Is Nothing OrElse t.GetConstructor({GetType(SecurityContext).MakeByRefType()}) Is Nothing Then Continue For
            Try
                ' The form is only built and never shown, which is enough to read IsMdiContainer.
                Using f = CType(Activator.CreateInstance(t, ctx), Form)
                    If f.IsMdiContainer Then Containers.Add(r(1) & "|" & r(2))
                End Using
            Catch
            End Try
        Next
        Assert.Contains("InterfaceCustomersMDI|Y", Containers)
        Assert.Contains("InterfaceItemsMDI|Y", Containers)
        ' Every MDI container found must open as a dialog (Y).
        Assert.All(Containers, Sub(x) Assert.EndsWith("|Y", x))
    End Sub

    ''' <summary>The customers query sorted from a header ("Nombre" › "Ordenar de Z a A") lists its rows by name, Z to A.</summary>
    <Fact>
    Public Sub CustomersListFollowsTheHeaderSort()
        ' When the column filter dialog opens, its non-public descending button is clicked.
        Dim Sort As EventHandler = Sub()
                                       Dim d = Application.OpenForms.OfType(Of TorreVo.BRIVIVIADatagridControlFiltrosEnColumnasDialog).FirstOrDefault
                                       If d IsNot Nothing Then CType(d.GetType.GetProperty("btnDescendente", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Button).PerformClick()
                                   End Sub
        AddHandler Answer.Tick, Sort
        Dim Names As String()
        Using f As New QueryTmtCustomersForm_Mod(ctx)
            f.Show() : Pump(1500)
            CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(500)
            Dim View = CType(Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").Controls.Find("dtgControl", True)(0), DataGridView)
            ' Column CST_NAME, row -1 (the header), a left click at 5,5.
            Dim Args As New DataGridViewCellMouseEventArgs(View.Columns("CST_NAME").Index, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            ' The protected header-click handler is called as the grid would call it, which opens
            ' the filter dialog that Sort answers.
            GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View, {Args}) : Pump(500)
            Names = View.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CST_NAME").Value)).ToArray
        End Using
        RemoveHandler Answer.Tick, Sort
        Assert.True(Names.Length > 1)
        ' An ordinal descending order. For example, "a" (97) comes before "B" (66).
        Assert.Equal(Names.OrderByDescending(Function(n) n, StringComparer.Ordinal).ToArray, Names)
    End Sub

    ''' <summary>The inbound types query shows a type's default quality state by name, and its Editar opens the
    ''' dialog with the type's flags as stored; a flag ticked there is saved.</summary>
    <Fact>
    Public Sub InboundTypesListShowsTheQualityStateAndEditShowsItsFlagsAndSavesAChangedOne()
        Dim Code = "E" & Now.Ticks Mod 10000
        ' Only the lot flag is Y, and the default quality state is 2.
        Dim Created = New ServiceMaintenance().TmtInboundTypesCreate(New PrivaTo.TMT_INBOUND_TYPES With {.IBT_OWNER_ID = 1, .IBT_DEPOT_ID = 1, .IBT_CODE = Code, .IBT_DESCRIPTION = "EDITAR " & Code, .IBT_STATE = "A",
                                                                     .IBT_LOT = "Y", .IBT_EXPIRY_DATE = "N", .IBT_CREATED_DATE = "N", .IBT_SERIAL = "N", .IBT_DEFAULT_QA_STATE_ID = 2}, "tester")
        Dim Shown As String = Nothing
        Dim Edit As EventHandler = Sub()
                                       Dim d = Application.OpenForms.OfType(Of CreateEditTmtInboundTypesForm_Mod).FirstOrDefault
                                       ' Acts once: it skips once Shown is set, and while the
                                       ' dialog or its quality state list is not ready.
                                       If Shown IsNot Nothing OrElse d Is Nothing OrElse Ctl(Of ComboBox)(d, "CmbQaState").DataSource Is Nothing Then Exit Sub
                                       Pump(200)
                                       ' Flags in the order CREATED_DATE, EXPIRY_DATE, LOT,
                                       ' SERIAL, so the stored values read "NNYN".
                                       Shown = String.Join("", {"chkIBT_CREATED_DATE", "chkIBT_EXPIRY_DATE", "chkIBT_LOT", "chkIBT_SERIAL"}.Select(Function(n) If(Ctl(Of CheckBox)(d, n).Checked, "Y", "N")))
                                       Ctl(Of CheckBox)(d, "chkIBT_SERIAL").Checked = True
                                       ' BeginInvoke posts the click, so Guardar runs from the
                                       ' dialog's loop after this tick handler returns.
                                       d.BeginInvoke(New Action(AddressOf Ctl(Of Button)(d, "BtnSave").PerformClick))
                                   End Sub
        AddHandler Answer.Tick, Edit
        Using f As New QueryTmtInboundTypesForm_Mod(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtDescription").Text = "EDITAR " & Code
            CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(500)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
            ' State 2 is shown by name, "CUARENTENA".
            Assert.Equal("CUARENTENA", View.Rows(0).Cells("QST_NAME").Value)
            View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            Grid.CCLBotonEditar.PerformClick() : Pump(500)
        End Using
        RemoveHandler Answer.Tick, Edit
        Assert.Equal("NNYN", Shown)
        Using c As New ContextMaintenance
            Dim Saved = c.TMT_INBOUND_TYPES.Find(Created.IBT_ID)
            ' The lot stays Y and the serial flag, ticked in the dialog, is saved as Y.
            Assert.Equal({"Y", "Y"}, {Saved.IBT_LOT, Saved.IBT_SERIAL})
        End Using
        MaintenanceRulesTests.SoftDelete("TMT_INBOUND_TYPES", "IBT", "IBT_ID = " & Created.IBT_ID)
    End Sub

    ''' <summary>A case of depth 25,5 is listed with its depth, and Editar + Guardar of its state alone keeps its sizes.</summary>
    <Fact>
    Public Sub CaseWithDecimalSizesIsListedAndEditedAsStored()
        Dim Code = "D" & Now.Ticks Mod 100000
        ' The volume is 40 × 30 × 25.5 = 30600, consistent with the sizes.
        Dim Created = New ServiceMaintenance().TmtCasesCreate(New PrivaTo.TMT_CASES With {.CSE_CODE = Code, .CSE_DESCRIPTION = "CAJA DECIMAL", .CSE_WIDTH = 40, .CSE_HEIGHT = 30, .CSE_DEPTH = 25.5D, .CSE_VOLUME = 30600, .CSE_STATE = "A", .CSE_OWNER_ID = 1, .CSE_DEPOT_ID = 1}, "tester")
        Dim Edited As Boolean
        Dim Edit As EventHandler = Sub()
                                       Dim d = Application.OpenForms.OfType(Of CreateEditTmtCasesForm_Mod).FirstOrDefault
                                       ' Edited makes the handler act only once, and only after
                                       ' the dialog is visible.
                                       If Edited OrElse d Is Nothing OrElse Not d.Visible Then Exit Sub
                                       Edited = True
                                       ' Only the state changes. Guardar is then posted as in the
                                       ' test above.
                                       Ctl(Of ComboBox)(d, "CSE_STATE").SelectedValue = "I"
                                       d.BeginInvoke(New Action(AddressOf Ctl(Of Button)(d, "BtnSave").PerformClick))
                                   End Sub
        AddHandler Answer.Tick, Edit
        Dim Listed As Decimal
        Using f As New QueryTmtCasesTypesForm_Mod(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            CType(f, TorreVo.CCLIDatagridControl).LoadDatos(True) : Pump(500)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Dim View = CType(Grid.Controls.Find("dtgControl", True)(0), DataGridView)
            ' The listed depth keeps its decimals: 25.5, not 25 or 26.
            Listed = CDec(View.Rows(0).Cells("CSE_DEPTH").Value)
            View.CurrentCell = View.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            Grid.CCLBotonEditar.PerformClick() : Pump(500)
        End Using
        RemoveHandler Answer.Tick, Edit
        Assert.Equal(25.5D, Listed)
        Using c As New ContextMaintenance
            Dim Saved = c.TMT_CASES.Find(Created.CSE_ID)
            ' The saved row has the new state while keeping the depth of 25.5 and the volume of
            ' 30600.
            Assert.Equal(("I", 25.5D, 30600D), (Saved.CSE_STATE, Saved.CSE_DEPTH, Saved.CSE_VOLUME))
        End Using
        MaintenanceRulesTests.SoftDelete("TMT_CASES", "CSE", "CSE_ID = " & Created.CSE_ID)
    End Sub

End Class
