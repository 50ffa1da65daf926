Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's waybills screen as the user drives it under Xvfb, against the courier's stand-in;
''' message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class WaybillScreenTests
    Implements IClassFixture(Of WaybillServiceFixture), IDisposable

    ''' <summary>
    ''' Texts of the message boxes that the Answer timer closed, in the order they were shown. Tests
    ''' read them by position and join them into assertion messages, so a failing step shows what
    ''' the program said.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread only while messages are pumped, either inside
    ''' Pump or inside a modal box's own message loop. That is how a modal message box opened by a
    ''' click gets answered and the click returns.
    ''' </summary>
    Private WithEvents Answer As New Timer With {.Interval = 200}
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own logged-in
    ''' context and its own timer.
    ''' </summary>
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        ' Relative paths then resolve against the build output folder. The tests look for the PDF
        ' and the label files in its Temp folder through GetCurrentDirectory.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Logs in as admin on depot 1 and owner 1, with no city and no plant, before any screen is
        ' built with this context.
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        ' Started before any form is shown, so a message box raised while a form loads is answered
        ' too.
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only stops the ticks at the end of the test; the timer is not disposed here.
        Answer.Stop()
    End Sub

    ''' <summary>
    ''' Matches a box by its type name, reads its text from the non-public field msgbox_text and
    ''' answers Yes, which closes a box shown modally. ToList copies the matches first, because
    ''' closing a form changes Application.OpenForms while it is being walked. Several boxes open at
    ''' once are all answered in one tick.
    ''' </summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' Waits on the wall clock while handling pending window messages every 10 ms, so Load
    ''' handlers, timers and queued callbacks run while the test waits. A zero or negative value
    ''' returns at once.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    ''' <summary>
    ''' Read by the picker's tick when the case dialog appears, not when the picker is made. Setting
    ''' it just before each Packing click therefore chooses the case for that click: 1, then 2.
    ''' </summary>
    Private CaseId As Long

    ''' <summary>Answers the editor's slip search with slip 801 and its case choice with CaseId.</summary>
    Private Function SlipAndCasePicker() As Timer
        ' Built stopped. Callers start it once their form is shown and stop it at the end, because
        ' it never stops itself and serves every slip search and case dialog that opens meanwhile.
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  ' The case dialog is handled first, so one tick can serve it and
                                  ' also a slip search that is open at the same time.
                                  Dim c = Application.OpenForms.OfType(Of TobWaybillsSelectCaseForm).FirstOrDefault
                                  ' Waits until the combo has been filled; setting SelectedValue
                                  ' before that would select nothing and the click would choose no
                                  ' case.
                                  If c IsNot Nothing AndAlso c.Visible AndAlso Ctl(Of ComboBox)(c, "CmbCases").Items.Count > 0 Then
                                      Ctl(Of ComboBox)(c, "CmbCases").SelectedValue = CaseId
                                      Ctl(Of Button)(c, "BtnSelect").PerformClick()
                                  End If
                                  Dim d = Application.OpenForms.OfType(Of FindTinPackingSlipForm).FirstOrDefault
                                  If d Is Nothing OrElse Not d.Visible Then Return
                                  Dim Grid = CType(d.GetType.GetField("_DataGridView1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), DataGridView)
                                  ' A slip search takes two ticks. With the grid empty, the tick
                                  ' types 801 and clicks Buscar. On a later tick, once rows are
                                  ' shown, it selects the first row and clicks Seleccionar.
                                  ' Example: tick 1 sees 0 rows and searches; tick 2 sees the
                                  ' found row and picks it.
                                  If Grid.RowCount = 0 Then
                                      CType(d.GetType.GetField("_TxtPackingSlipId", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), TextBox).Text = "801"
                                      CType(d.GetType.GetField("_BtnSearch", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Button).PerformClick()
                                      Return
                                  End If
                                  Grid.Rows(0).Selected = True
                                  CType(d.GetType.GetField("_BtnSelect", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Button).PerformClick()
                              End Sub
        Return Pick
    End Function

    ''' <summary>
    ''' A control declared WithEvents is kept in a non-public field of its name with a leading
    ''' underscore, so callers pass the name without it. An unknown name makes GetField give Nothing
    ''' and the call fails with a NullReferenceException; a field of another type fails the CType.
    ''' </summary>
    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    <Fact>
    Public Sub WaybillIsSentToTheCourierAndItsPdfPrinted()
        Using f As New QueryTobWaybillsForm(ctx)
            ' The 1500 ms pump lets the screen's load finish before the filter box is typed.
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtWaybillsId").Text = "1"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Assert.Equal(1, Grid.Rows.Count)
            ' Only the styled columns show after a search, and the courier's menus are on the tool bar.
            Assert.Equal(8, Grid.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Visible))
            ' And evaluates both sides, so both menus are read even when the first is hidden.
            Assert.True(Ctl(Of ToolStripDropDownButton)(f, "TlsExport").Visible And Ctl(Of ToolStripDropDownButton)(f, "TlsPrint").Visible)
            Grid.Rows(0).Selected = True
            ' The Answer timer answers the confirmation Yes. A serial on the stored waybill
            ' afterwards shows that the send went through.
            Ctl(Of ToolStripMenuItem)(f, "ServicioWebToolStripMenuItem").PerformClick() : Pump(500)
            ' A fresh context reads the row as stored, not an entity held by the screen.
            Dim Sent = New TobWayBillsDao(New ContextOutbound).GetById(1)
            Assert.True(Sent.WAY_SERIAL.HasValue)
            ' The first box is the confirmation and the second the result; Take(2) ignores any
            ' later ones.
            Assert.Equal({"¿Desea enviar las guías seleccionadas a la transportadora?", "Las guías fueron enviadas a la transportadora."}, Messages.Take(2))
            Ctl(Of ToolStripMenuItem)(f, "TlsPrintWaybill").PerformClick() : Pump(500)
            ' The printed PDF is expected under Temp, named after the serial the send assigned.
            Dim Pdf = Path.Combine(Directory.GetCurrentDirectory, "Temp", Sent.WAY_SERIAL & ".pdf")
            Assert.True(File.Exists(Pdf), Pdf & String.Join("|", Messages))
            ' A PDF file starts with the four ASCII bytes %PDF, so this rules out an empty or text
            ' file.
            Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Pdf), 0, 4))
            ' Eliminar that the database refuses (a trigger on the packages) shows why after the confirmation.
            Using c As New ContextOutbound
                ' SIGNAL SQLSTATE '45000' makes every row delete on the package table fail with
                ' the text BLOQUEADA. The waybill's delete therefore fails in the database after
                ' the user has confirmed it.
                c.Database.ExecuteSqlCommand("CREATE TRIGGER WAL_KEEP BEFORE DELETE ON TOB_WAYBILLS_LINES FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'BLOQUEADA'")
                ' Cleared so that Messages holds only the boxes of the delete: the confirmation,
                ' then the error.
                Messages.Clear()
                Ctl(Of ToolStripButton)(f, "TlsDelete").PerformClick() : Pump(500)
                ' Dropped right after the click and before the assertions run, on the same
                ' connection scope that created it.
                c.Database.ExecuteSqlCommand("DROP TRIGGER WAL_KEEP")
            End Using
            ' Exactly two boxes, and the second must carry the database's text, so the screen
            ' shows why the delete failed.
            Assert.Equal(2, Messages.Count) : Assert.Contains("BLOQUEADA", Messages(1))
        End Using
    End Sub

    ''' <summary>Dispatch labels of waybill 1 (three packages: boxes 1 to 3 de 3) go to the printer the user picks (queue ETIQUETAS, a
    ''' file, tests/002_SWInventory/cups-queue.sh), sent from worker threads that the program outlives.</summary>
    <Fact>
    Public Sub DispatchLabelsOfAWaybillGoToThePickedPrinter()
        ' Runs the queue setup script and waits at most 60 s. Whether it finished in time is not
        ' checked; a missing queue shows up below as no printed file. The path climbs from the
        ' build output folder to the tests folder.
        Process.Start("bash", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "tests", "002_SWInventory", "cups-queue.sh")).WaitForExit(60000)
        Dim Printed = "/var/tmp/ETIQUETAS.prn"
        ' Deleted so that the file's existence later proves that this run printed.
        If File.Exists(Printed) Then File.Delete(Printed)
        ' Label files from older runs are told apart by write time. Starting one second back still
        ' admits a file written in the current second.
        Dim Since = Now.AddSeconds(-1)
        ' Waits for the printer dialog and its filled list, then stops itself before clicking, so
        ' it picks only once. Single fails if ETIQUETAS is missing or listed twice.
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindTmtPrintersForm).FirstOrDefault
                                  If d Is Nothing OrElse Not d.Visible Then Return
                                  Dim List = CType(d.GetType.GetField("_LstPrinters", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), ListView)
                                  If List.Items.Count = 0 Then Return
                                  Pick.Stop()
                                  List.Items.Cast(Of ListViewItem).Single(Function(i) CType(i.Tag, TMT_PRINTERS).PRT_NAME = "ETIQUETAS").Selected = True
                                  CType(d.GetType.GetField("_BtnOk", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Button).PerformClick()
                              End Sub
        Using f As New QueryTobWaybillsForm(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtWaybillsId").Text = "1"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Ctl(Of DataGridView)(f, "DataGridView1").Rows(0).Selected = True
            Pick.Start()
            ' The Despacho handler is called directly by reflection with no sender. It runs on the
            ' test thread, and Pick serves its printer dialog meanwhile.
            f.GetType.GetMethod("DespachoToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            ' Pumps for up to 20 s until the queue file exists and holds GUIA, since the labels
            ' come from worker threads and may land after the handler has returned.
            Dim t = Now.AddSeconds(20)
            While Not (File.Exists(Printed) AndAlso File.ReadAllText(Printed).Contains("GUIA")) AndAlso Now < t : Pump(200) : End While
        End Using
        ' A timeout does not fail inside the loop; it fails here, with the message box texts as
        ' the failure text.
        Assert.True(File.Exists(Printed), String.Join("|", Messages))
        Assert.Contains(" GUIA ", File.ReadAllText(Printed))
        ' Only label files written since the start of this test count.
        Dim Labels = Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory, "Temp"), "LabelVS1*.prn").Where(Function(l) File.GetLastWriteTime(l) >= Since)
        ' Each label's caption is the text after "Caja No. " up to the next CR or LF; for example
        ' "...Caja No. 2 de 3" followed by a line break gives "2 de 3". Sorting makes the check
        ' independent of the order in which the workers wrote them.
        Assert.Equal({"1 de 3", "2 de 3", "3 de 3"}, Labels.Select(Function(l) File.ReadAllText(l).Split({"Caja No. "}, StringSplitOptions.None)(1).Split(ChrW(13), ChrW(10))(0)).OrderBy(Function(b) b))
    End Sub

    ''' <summary>The waybill editor opened on waybill 1 (two of its three packages carry no LPN) shows the waybill's
    ''' observations, content, declared value and reference (it has no serial), and its packages with their captions,
    ''' units and weight editable and Eliminar enabled; units and weight typed on its third package (40 → 30, 18 → 19,5)
    ''' are saved by Guardar (with a serial typed) and shown again when it is reopened.</summary>
    <Fact>
    Public Sub WaybillEditorShowsTheWaybillWhosePackagesHaveNoLpnAndSavesTheirUnits()
        ' Single fails unless this filter gives exactly one waybill.
        Dim Waybill = New TobWayBillsDao(New ContextOutbound).GetByFilter(1, 1, 1, 0, 0).Single
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.EDITAR, Waybill)
            f.Show() : Pump(1500)
            ' The cost reads back with four decimals and a comma as the decimal separator of the
            ' running culture.
            Assert.Equal({"ENTREGAR EN HORARIO DE OFICINA", "PRENDAS DE VESTIR", "250000,0000", "PED-1001"},
                         {"TxtNote", "TxtContent", "TxtCost", "TxtReference"}.Select(Function(n) Ctl(Of TextBox)(f, n).Text))
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Assert.Equal(3, Grid.Rows.Count)
            Assert.Equal({False, False}, {Grid.Columns("WAL_WEIGHT").ReadOnly, Grid.Columns("WAL_QTY").ReadOnly})
            Assert.False(Grid.Columns("WAL_ID").Visible)
            Assert.True(Ctl(Of ToolStripButton)(f, "TlsDelete").Enabled)
            For Each Typed In {"WAL_QTY|30", "WAL_WEIGHT|19,5"}
                ' Row index 2 is the third package. The column is the name before the bar, and the
                ' text after the bar is what gets typed.
                Grid.CurrentCell = Grid.Rows(2).Cells(Typed.Split("|"c)(0))
                ' BeginEdit(True) returns False on a cell that cannot be edited, so the test fails
                ' here instead of skipping the edit silently.
                Assert.True(Grid.BeginEdit(True))
                Grid.EditingControl.Text = Typed.Split("|"c)(1)
                ' EndEdit commits the typed text to the cell and its bound object; 19,5 is read
                ' with the comma separator as 19.5.
                Grid.EndEdit()
            Next
            ' The waybill has no serial, so one is typed before Guardar.
            Ctl(Of TextBox)(f, "TxtSerial").Text = "7700001"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' The stored package with key 3 is read from a fresh context after the form is disposed.
        Dim Line = New ContextOutbound().TOB_WAYBILLS_LINES.Find(3L)
        Assert.True({30D, 19.5D}.SequenceEqual({Line.WAL_QTY, Line.WAL_WEIGHT}), String.Join("|", Messages))
        ' Reopened from a freshly read waybill, so the grid is filled from the database and not
        ' from the first form's objects.
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.EDITAR, New TobWayBillsDao(New ContextOutbound).GetByFilter(1, 1, 1, 0, 0).Single)
            f.Show() : Pump(1500)
            Assert.Equal(30L, Ctl(Of DataGridView)(f, "DataGridView1").Rows(2).Cells("WAL_QTY").Value)
        End Using
    End Sub

    ''' <summary>A new waybill made in the editor from the packing slip chosen in its search (slip 801, pending, of seed order 701 and its store, the order it keeps),
    ''' with two packages added through Agregar › Packing (cases 1 and 2, their units and weight typed in the grid), carries that slip
    ''' and its packages, as the waybills screen and the courier's flat file list them, and Editar shows every value saved.</summary>
    <Fact>
    Public Sub NewWaybillCarriesItsPackingSlipAndPackagesAndReopensWithThem()
        Dim Pick = SlipAndCasePicker()
        Dim Serial As String
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.CREAR, Nothing)
            f.Show() : Pump(1500)
            ' Started after the form has loaded, so the picker's ticks find the slip search that
            ' the next click opens.
            Pick.Start()
            Ctl(Of Button)(f, "BtnPackingSlip").PerformClick() : Pump(300)
            ' The chosen slip must bring its order, which the form keeps in a non-public field.
            ' With no order, the null-conditional gives Nothing and the assertion fails.
            Assert.Equal(Of Long?)(701, CType(f.GetType.GetField("oOutboundOrdersVo1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), VOB_OUTBOUND_ORDERS_VO1)?.OBO_ID)
            Dim Lines = Ctl(Of DataGridView)(f, "DataGridView1")
            For Each c In {1L, 2L}
                CaseId = c
                Ctl(Of ToolStripMenuItem)(f, "PackingToolStripMenuItem").PerformClick() : Pump(300)
                ' Case 1 gets units 2 and weight 2.5; case 2 gets units 3 and weight 5.0. The text
                ' follows the current culture, as the grid parses it.
                For Each Typed In {"WAL_QTY|" & c + 1, "WAL_WEIGHT|" & c * 2.5D}
                    ' The last row is the package that the Packing click just added.
                    Lines.CurrentCell = Lines.Rows(Lines.RowCount - 1).Cells(Typed.Split("|"c)(0))
                    Assert.True(Lines.BeginEdit(True))
                    Lines.EditingControl.Text = Typed.Split("|"c)(1)
                    Lines.EndEdit()
                Next
            Next
            ' The form fills in the new waybill's serial; it is kept here to compare with the
            ' reopened form.
            Serial = Ctl(Of TextBox)(f, "TxtSerial").Text
            Ctl(Of TextBox)(f, "TxtNote").Text = "PORTERIA"
            Ctl(Of TextBox)(f, "TxtContent").Text = "ROPA"
            Ctl(Of TextBox)(f, "TxtCost").Text = "1000"
            Ctl(Of TextBox)(f, "TxtReference").Text = "REF-9"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        ' From here on, no message box is answered in this test.
        Pick.Stop() : Answer.Stop()
        ' The newest waybill by id is taken as the one just saved. The next assertion requires its
        ' id to be above 901 and otherwise shows the message box texts.
        Dim Made = New ContextOutbound().VOB_WAYBILLS_VO1.OrderByDescending(Function(w) w.WAY_ID).First
        Assert.True(Made.WAY_ID > 901, String.Join("|", Messages))
        Assert.Equal("801", Made.WPS_PACKINGSLIP_ID)
        ' Each package is written as case:units:weight with an invariant weight, so case 1 with 2
        ' units and 2.5 gives "1:2:2.5". Ordering by case makes the check independent of insert
        ' order.
        Assert.Equal({"1:2:2.5", "2:3:5.0"}, New ContextOutbound().TOB_WAYBILLS_LINES.Where(Function(l) l.WAL_WAYPACKINGSLIP_ID = Made.WAY_ID).OrderBy(Function(l) l.WAL_CASE_ID).ToList.
                     Select(Function(l) l.WAL_CASE_ID & ":" & l.WAL_QTY.ToString("0") & ":" & l.WAL_WEIGHT.ToString("0.0", Globalization.CultureInfo.InvariantCulture)))
        ' The flat line is split on commas, and positions 7 and 8 from zero are read: 2 for the
        ' two packages, and 7.5000 for the weights 2.5 + 5.0 with four decimals.
        Assert.Equal({"2", "7.5000"}, New ServiceOutbound().TobWayBillsVo3({Made.WAY_ID}).Single.LINE.Split(","c).Skip(7).Take(2))
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.EDITAR, Made)
            f.Show() : Pump(1500)
            ' The cost typed as 1000 comes back as 1000,0000, and the serial comes back as the
            ' form first filled it.
            Assert.Equal({"PORTERIA", "ROPA", "1000,0000", "REF-9", Serial}, {"TxtNote", "TxtContent", "TxtCost", "TxtReference", "TxtSerial"}.Select(Function(n) Ctl(Of TextBox)(f, n).Text))
            Assert.Equal("801", Ctl(Of Label)(f, "LblPackingSlipValue").Text)
            ' Neither phone was typed in this test, so both come from the stored data.
            Assert.Equal({"6015550200", "6015552001"}, {"TxtOwnerPhone", "TxtPhoneDelivery"}.Select(Function(n) Ctl(Of TextBox)(f, n).Text))
            Assert.Equal(2, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
        End Using
        ' The delivery city search sorts by the header clicked, twice on Ciudad: descending.
        Using s As New FindTmtCitiesForm(ctx, Util.ActionForm.QUERY, 0)
            s.Show() : Pump(1500)
            Dim Grid = Ctl(Of DataGridView)(s, "DataGridView1")
            ' The protected OnColumnHeaderMouseClick is invoked with row index -1, which is a
            ' header click. This raises the grid's header-click event without a real mouse. The
            ' first click sorts by city name ascending, and the second reverses the order.
            For i = 1 To 2
                GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellMouseEventArgs(Grid.Columns("CIT_NAME").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Next
            Assert.Equal({"MEDELLIN", "BOGOTA"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, TMT_CITIES_V01).CIT_NAME).ToArray)
        End Using
    End Sub

    ''' <summary>Two packages added through Agregar › Packing (no LPN) to a new waybill of slip 801: Eliminar drops the first (the grid stays arranged)
    ''' from the grid and, once saved, from TOB_WAYBILLS_LINES while the other stays; the reopened waybill's slip is
    ''' cleared with its package.</summary>
    <Fact>
    Public Sub PackagesWithoutLpnAreDeletedFromTheWaybillAndWithItsSlip()
        Dim Pick = SlipAndCasePicker(), WayId As Long
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.CREAR, Nothing)
            f.Show() : Pump(1500)
            Pick.Start()
            Ctl(Of Button)(f, "BtnPackingSlip").PerformClick() : Pump(300)
            For Each c In {1L, 2L}
                CaseId = c
                ' Adds packages of cases 1 and 2, with no units or weight typed.
                Ctl(Of ToolStripMenuItem)(f, "PackingToolStripMenuItem").PerformClick() : Pump(300)
            Next
            Dim Lines = Ctl(Of DataGridView)(f, "DataGridView1")
            ' ClearSelection leaves only the first row, case 1, selected for Eliminar.
            Lines.ClearSelection() : Lines.Rows(0).Selected = True
            Ctl(Of ToolStripButton)(f, "TlsDelete").PerformClick() : Pump(300)
            Assert.Equal({2L}, Lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VOB_WAYBILLS_LINES_VO1).WAL_CASE_ID))
            Assert.Equal(8, Lines.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Visible))
            ' The form shows the new waybill's id before saving. It is read here because the form
            ' is disposed before the database is checked.
            WayId = CLng(Ctl(Of Label)(f, "LblIdValue").Text)
            Ctl(Of TextBox)(f, "TxtContent").Text = "ROPA"
            Ctl(Of TextBox)(f, "TxtCost").Text = "1000"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Pick.Stop()
        ' In the database, only case 2's package is left on the saved waybill.
        Assert.Equal({2L}, New ContextOutbound().TOB_WAYBILLS_LINES.Where(Function(l) l.WAL_WAYPACKINGSLIP_ID = WayId).Select(Function(l) l.WAL_CASE_ID).ToArray)
        Using f As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.EDITAR, New ContextOutbound().VOB_WAYBILLS_VO1.Single(Function(w) w.WAY_ID = WayId))
            f.Show() : Pump(1500)
            Assert.Equal(1, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
            ' Removing the slip also takes its remaining package out of the grid. The Answer timer
            ' is still running, so any confirmation is answered Yes.
            Ctl(Of Button)(f, "BtnPackingSlipSupr").PerformClick() : Pump(300)
            Assert.Equal(0, Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count)
        End Using
    End Sub

End Class
