Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's picking tasks of process 1 (each test puts task 901 pending, 902 active, 903 completed and
''' takes them away) through the task screen and the service calls its menu items make (PK_MAINTENANCE.SP_TASKS_*).</summary>
Public Class PickingTaskTests
    Implements IDisposable

    ''' <summary>
    ''' Seeds three tasks, each with a picking-task row whose ID matches the task, plus four lines.
    ''' Task 901 gets items 1 and 2 with quantities 4 and 6. Task 902 gets item 1 with quantity 5.
    ''' Task 903 gets item 2 with quantity 8, of which 3 are already selected. xUnit builds a new
    ''' class instance for each Fact and disposes it afterwards, so every test starts from exactly
    ''' these rows.
    ''' </summary>
    Public Sub New()
        Run("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE, TSK_PRIORITY) VALUES (901, 1, 1, 1, NULL, 'PE', 5), (902, 1, 1, 1, 2, 'AC', 5), (903, 1, 1, 1, 2, 'CP', 5)")
        Run("INSERT INTO TOB_PICKING_TASKS (TPK_ID, TPK_TASK_ID, TPK_PROCESS_ORDER_ID) VALUES (901, 901, 1), (902, 902, 1), (903, 903, 1)")
        Run("INSERT INTO TOB_PICKING_TASKLINES (TPL_ID, TPL_TASK_ID, TPL_PROCESS_ID, TPL_ORDER_ID, TPL_ITEM_ID, TPL_QTY) VALUES (9901, 901, 1, 701, 1, 4), (9902, 901, 1, 701, 2, 6), (9903, 902, 1, 702, 1, 5)")
        ' This insert is separate because it also fills TPL_QTY_SELECTED. The 3 selected out of 8
        ' leaves 5 unpicked units on the ended task 903, which the re-pick test counts on.
        Run("INSERT INTO TOB_PICKING_TASKLINES (TPL_ID, TPL_TASK_ID, TPL_PROCESS_ID, TPL_ORDER_ID, TPL_ITEM_ID, TPL_QTY, TPL_QTY_SELECTED) VALUES (9904, 903, 1, 702, 2, 8, 3)")
    End Sub

    ''' <summary>
    ''' Deletes in this order because the first two statements find their task IDs through the
    ''' subquery on TOB_PICKING_TASKS. Removing those rows first would leave the subqueries empty
    ''' and strand the lines and tasks. The TPK_ID &gt;= 901 filter also reaches tasks that split
    ''' and re-pick create during a test, whose IDs are not known in advance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The ID list covers the seeded lines. The OR also catches lines that a split moved onto a
        ' newly created task.
        Run("DELETE FROM TOB_PICKING_TASKLINES WHERE TPL_ID IN (9901, 9902, 9903, 9904) OR TPL_TASK_ID IN (SELECT TPK_TASK_ID FROM TOB_PICKING_TASKS WHERE TPK_ID >= 901 AND TPK_PROCESS_ORDER_ID = 1)")
        Run("DELETE FROM TMT_TASKS WHERE TSK_ID IN (SELECT TPK_TASK_ID FROM TOB_PICKING_TASKS WHERE TPK_ID >= 901 AND TPK_PROCESS_ORDER_ID = 1)")
        Run("DELETE FROM TOB_PICKING_TASKS WHERE TPK_ID >= 901 AND TPK_PROCESS_ORDER_ID = 1")
    End Sub

    ''' <summary>
    ''' Each statement runs on a fresh context that is disposed straight away, so nothing is held
    ''' between calls and each statement is sent on its own.
    ''' </summary>
    Private Shared Sub Run(Sql As String)
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand(Sql)
        End Using
    End Sub

    ''' <summary>
    ''' A new context with AsNoTracking reads the row as it is now in the database, so each call
    ''' sees what the service has just changed. Single throws if the task no longer exists.
    ''' </summary>
    Private Shared Function State(Id As Long) As TMT_TASKS
        Using c As New ContextOutbound
            Return c.TMT_TASKS.AsNoTracking.Single(Function(t) t.TSK_ID = Id)
        End Using
    End Function

    ''' <summary>
    ''' Setting the current directory to the test assembly's folder makes any relative path used
    ''' afterwards resolve there. The login uses depot 1 of plant 1 and owner 1, which are the owner
    ''' and depot given to every seeded task.
    ''' </summary>
    Private Shared Function Login() As SecurityContext
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim ctx As New SecurityContext
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Return ctx
    End Function

    ''' <summary>
    ''' Reads a private instance field named with a leading underscore, so a control can only be
    ''' reached this way if the form keeps it in such a field. If no field matches, GetField returns
    ''' Nothing and GetValue fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>
    ''' Keeps the UI message loop turning for the given number of milliseconds, so form loads,
    ''' timers and posted events run on this thread. For example, Pump(1500) runs about 150 rounds
    ''' of DoEvents with a 10 ms sleep between them.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    <Fact>
    Public Sub TaskScreenListsTheProcessTasks()
        ' Opens the task screen for process 1 with type "PK" and waits 1.5 s for the grid to fill.
        ' The IDs are sorted before comparing, so the grid's row order does not matter.
        Using f As New TaskTobProcessOrdersForm_Mod(Login(), 1, "PK")
            f.Show() : Pump(1500)
            ' The control here is a wrapper, so the rows come from its inner CCLDataGridView
            ' rather than from the field itself.
            Dim Grid = CType(f.GetType.GetField("_DgvPickingTasks", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            Dim Ids = Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("TPK_ID").Value)).ToList()
            Assert.Equal({901L, 902L, 903L}, Ids.OrderBy(Function(i) i).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub TasksAreEnabledCompletedAndCancelledOnlyFromAnOpenState()
        ' Each step depends on the state the previous step left. Enabling 901 (pending) and 903
        ' (completed) together succeeds: 901 turns AC and gets an enabled date while 903 stays CP.
        ' Enabling 901 again once it is AC throws. Assert.Throws(Of Exception) matches only the
        ' exact type System.Exception, not subclasses. After 901 is completed and 902 cancelled,
        ' cancelling both must throw.
        Dim svc As IServiceOutbound = New ServiceOutbound
        svc.SpTasksEnableAll("901,903", "admin")
        Assert.Equal({"AC", "CP"}, {State(901).TSK_STATE, State(903).TSK_STATE})
        Assert.NotNull(State(901).TSK_ENABLED_DATE)
        Assert.Throws(Of Exception)(Sub() svc.SpTasksEnableAll("901", "admin"))
        svc.SpTasksCompleteAll("901", "admin")
        Assert.Equal("CP", State(901).TSK_STATE)
        svc.SpTasksCancelAll("902", "admin")
        Assert.Equal("CA", State(902).TSK_STATE)
        Assert.Throws(Of Exception)(Sub() svc.SpTasksCancelAll("901,902", "admin"))
    End Sub

    <Fact>
    Public Sub PriorityAndUserChangeOnlyOnOpenTasks()
        ' 901 is pending, so its priority can move from 5 to 6. A priority of -1 is refused, and
        ' so is any change on the completed task 903. Passing Nothing as the user clears
        ' TSK_USER_ID instead of setting it.
        Dim svc As IServiceOutbound = New ServiceOutbound
        svc.SpTasksPriorityChange(901, 6, "admin")
        Assert.Equal(6L, State(901).TSK_PRIORITY)
        Assert.Throws(Of Exception)(Sub() svc.SpTasksPriorityChange(901, -1, "admin"))
        Assert.Throws(Of Exception)(Sub() svc.SpTasksPriorityChange(903, 2, "admin"))
        svc.TmtTasksUpdateUserAll("901,902", 1, "admin")
        Assert.Equal({1L, 1L}, {State(901).TSK_USER_ID.Value, State(902).TSK_USER_ID.Value})
        svc.TmtTasksUpdateUserAll("901", Nothing, "admin")
        Assert.Null(State(901).TSK_USER_ID)
    End Sub

    ''' <summary>
    ''' Returns the sorted line IDs of one picking task, so arrays can be compared no matter what
    ''' order the view returns.
    ''' </summary>
    Private Shared Function Lines(TpkId As Long) As Long()
        Return New ServiceOutbound().VobPickingTaskLinesVo1(TpkId, Nothing).Select(Function(l) l.TPL_ID).OrderBy(Function(i) i).ToArray
    End Function

    <Fact>
    Public Sub TaskIsSplitByItsChosenLinesAndMergedBack()
        Dim svc As IServiceOutbound = New ServiceOutbound
        Assert.Throws(Of Exception)(Sub() svc.SpPickingTaskSplit(1, 1, 1, 901, "9901,9902", "admin"))
        svc.SpPickingTaskSplit(1, 1, 1, 901, "9902", "admin")
        Assert.Equal({9901L}, Lines(901))
        Dim NewTask = svc.TobPickingTasksVo3GetList(1, 0, 0, Nothing).Single(Function(t) t.TPK_ID > 903)
        Assert.Equal({9902L}, Lines(NewTask.TPK_ID))
        Assert.Equal({"PE", "5"}, {NewTask.TSK_STATE, NewTask.TSK_PRIORITY.ToString})
        Assert.Equal({"2", "903"}, svc.SpPickingTaskMerge(1, 1, 1, 901, NewTask.TPK_ID & ",902,903", "admin"))
        Assert.Equal({9901L, 9902L, 9903L}, Lines(901))
        Assert.Equal("CA", State(902).TSK_STATE)
    End Sub

    <Fact>
    Public Sub RePickTaskTakesWhatAnEndedTaskLeftUnpicked()
        ' Validating a re-pick fails for the active task 902 and passes for the completed task
        ' 903. The new pending task carries 5 units: 903's line asked for 8 and had 3 selected,
        ' and 8 − 3 = 5.
        Dim svc As IServiceOutbound = New ServiceOutbound
        Assert.Throws(Of Exception)(Sub() svc.SpProcessPktaskIncVld(1, 902, 1, 1))
        Assert.True(svc.SpProcessPktaskIncVld(1, 903, 1, 1))
        svc.SpProcessPktaskInc(1, 903, 1, 1, "admin")
        Dim NewTask = svc.TobPickingTasksVo3GetList(1, 0, 0, Nothing).Single(Function(t) t.TPK_ID > 903)
        Assert.Equal({"PE", "5"}, {NewTask.TSK_STATE, NewTask.TPL_QTY.Value.ToString("0")})
    End Sub

    <Fact>
    Public Sub LabelsAreOnePerTaskAndOnePerLineOfTheTask()
        ' Task IDs are separated by semicolons here, unlike the comma lists used by the task
        ' calls. 901 and 902 give two labels. Asking for process 2 gives none, because every
        ' seeded task belongs to process 1. The packing list of 901 holds "PRINT 1,1" twice:
        ' splitting on it gives three pieces, and three minus one is two, one per line of 901.
        Dim svc As IServiceOutbound = New ServiceOutbound
        Dim Labels = svc.GetOutboundTaskPickingLabels(1, 1, "901;902")
        Assert.Equal(2, Labels.Count)
        Assert.Contains("TAREA 901 PROCESO 1", Labels(0))
        Assert.Empty(svc.GetOutboundTaskPickingLabels(1, 2, "901"))
        Dim Lines = svc.sp_label_packinglist(1, 901, Nothing, "admin")
        Assert.Equal(2, Lines.Split({"PRINT 1,1"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("PEDIDO ", Lines)
    End Sub

    <Fact>
    Public Sub ScannerPicksAndValidatesByTheItemsSkuUpToWhatTheTaskAsks()
        Dim svc As IServiceOutbound = New ServiceOutbound
        Assert.Throws(Of Exception)(Sub() svc.sp_process_picking_line2(1, 1, 901, "SKU-1001", 5, "admin"))
        Assert.Equal("SKU-1001", svc.sp_process_picking_line2(1, 1, 901, "SKU-1001", 3, "admin").Sku)
        Assert.Equal({"AC", "3"}, {State(901).TSK_STATE, svc.GetListPickingTaskLinesVO4(1, 1, 901).First(Function(l) l.MAI_SKU = "SKU-1001").TPL_QTY_SELECTED.Value.ToString("0")})
        Assert.Equal(2, svc.GetListPickingTaskLinesVO4(1, 1, 901).Count)
        Assert.Equal(2D, svc.sp_process_picking_line3(1, 1, 901, "SKU-1001", 2, "admin").qty_validated)
        Assert.Throws(Of Exception)(Sub() svc.sp_process_picking_line3(1, 1, 901, "SKU-1001", 2, "admin"))
        svc.sp_closelpn_pickingtask2(901, "LC", 1, "admin")
        Assert.Equal("CP", State(901).TSK_STATE)
        svc.TaskTobProcessOrdersConfirmCreate(1, 1, "902", "admin")
        Assert.Equal({"CP", "5"}, {State(902).TSK_STATE, svc.VobPickingTaskLinesVo1(902, Nothing).Single.TPL_QTY_SELECTED.Value.ToString("0")})
        Assert.Throws(Of Exception)(Sub() svc.TaskTobProcessOrdersConfirmCreate(1, 1, "902;903", "admin"))
    End Sub

    <Fact>
    Public Sub AuditCountsPickedUnitsOfTheCheckedTasksByTheItemRead()
        ' Marks both of 901's lines fully picked, 4 and 6 units, so the audit has something to
        ' count.
        Run("UPDATE TOB_PICKING_TASKLINES SET TPL_QTY_SELECTED = TPL_QTY WHERE TPL_ID IN (9901, 9902)")
        Dim svc As IServiceOutbound = New ServiceOutbound
        Assert.Equal({"1", "2"}, svc.sp_process_rqf_vo1(1, 1, 1).Rows.Cast(Of DataRow).Select(Function(r) r("RQF_ID").ToString))
        Dim Count As Long
        Assert.Equal(3, svc.sp_qry_process_tasks_vo1(1, 1, 1, 1, Count, "", 0, 0).Rows.Count)
        ' Only 4 units of SKU-1001 were picked, so a read of 5 is refused. A read of 4 validates 4
        ' at both the task and process level, but the task stays incomplete because the 6 of
        ' SKU-1002 are still unread. Reading those 6 completes it. Deleting the validation then
        ' puts both lines back to 0 validated.
        Assert.Throws(Of Exception)(Sub() svc.sp_audit_picking_tasks(1, 1, "901", 1, "SKU-1001", 5, "admin"))
        Dim Read = svc.sp_audit_picking_tasks(1, 1, "901", 1, "SKU-1001", 4, "admin")
        Assert.Equal({"4", "4", "N"}, {Read.qty_validated.ToString("0"), Read.processqty_validated.ToString("0"), Read.Complete})
        Assert.Equal("Y", svc.sp_audit_picking_tasks(1, 1, "901", 1, "SKU-1002", 6, "admin").Complete)
        svc.sp_delete_picking_validate(1, 1, 901, "admin")
        Assert.Equal({"0", "0"}, svc.sp_qry_process_tasklines_vo1(1, 1, "901", Count, "", 0, 0).Rows.Cast(Of DataRow).Select(Function(r) CDec(r("TPL_QTY_VALIDATED")).ToString("0")))
    End Sub

    ''' <summary>The scanner's audit screen on process 1 (its tasks hold 4 picked of the first item and 9 of the second): after a
    ''' read the footer keeps the 13 picked units and finishing stays off for admin, who lacks the right, and the read that
    ''' audits the last of them ends the task.</summary>
    <Fact>
    Public Sub AuditScreenKeepsThePickedTotalAndEndsTheTaskOnTheLastRead()
        ' On process 1, the first item has 4 picked on 9901 and none on 9903. The second item has
        ' 6 on 9902 and 3 on 9904, making 9. The two together give the 13 in the footer.
        Run("UPDATE TOB_PICKING_TASKLINES SET TPL_QTY_SELECTED = TPL_QTY WHERE TPL_ID IN (9901, 9902)")
        Dim Messages As New List(Of String)
        ' A WinForms Timer ticks on the UI thread, including inside a message box's own loop. Each
        ' tick records the box's text and closes it with OK, so no read waits for a person.
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                        Messages.Add(m.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m))
                                        m.DialogResult = DialogResult.OK
                                    Next
                                End Sub
        Answer.Start()
        Using f As New PickingTaskReaderValidatingCasesForm(Login())
            f.Show() : Pump(800)
            ' Calls the form's private KeyPress handler with the Enter character, as if the key
            ' were typed in the given box, and then lets the screen work for 1.5 s.
            Dim Enter = Sub(Box As String, Method As String)
                            f.GetType.GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Ctl(Of TextBox)(f, Box), New KeyPressEventArgs(ChrW(13))})
                            Pump(1500)
                        End Sub
            Ctl(Of TextBox)(f, "TxtProcessId").Text = "1"
            Enter("TxtProcessId", "TxtTaskId_KeyPress")
            Assert.False(Ctl(Of Button)(f, "btnFinalizarTarea").Enabled)
            ' The quantity is filled before the SKU so that it is already in place when Enter in
            ' the SKU box fires the read.
            For Each Read In {"SKU-1001:4", "SKU-1002:9"}
                Ctl(Of TextBox)(f, "TxtCantidad").Text = Read.Split(":"c)(1)
                Ctl(Of TextBox)(f, "TxtSku").Text = Read.Split(":"c)(0)
                Enter("TxtSku", "TxtSku_KeyPress")
                ' The footer and button are only checked while no message has appeared. The second
                ' read, 9 of SKU-1002, completes the audit, raises the message, and leaves nothing
                ' more to check. After the first read the footer starts with 4/13.
                If Messages.Count = 0 Then
                    Assert.Equal({4D, 13D}, Ctl(Of Label)(f, "lblTotalCantidad").Text.Split("/"c).Take(2).Select(Function(v) CDec(v)))
                    Assert.False(Ctl(Of Button)(f, "btnFinalizarTarea").Enabled)
                End If
            Next
        End Using
        Answer.Stop()
        ' Exactly one message is expected across both reads, and it must be the one that ends the
        ' task.
        Assert.Equal({"Tarea Finalizada"}, Messages)
    End Sub

    <Fact>
    Public Sub DesktopPickingFillsAnOpenedLpnWithTheChosenLines()
        Dim svc As IServiceOutbound = New ServiceOutbound
        Dim Lpn = svc.VinLpnsVo6GetByCode(1, 1, "LPN0002")
        Assert.Throws(Of Exception)(Sub() svc.SpProPickingManyLines(901, Lpn.LPN_ID, "9901:2", "admin"))
        svc.SpOpenLpnPickingTask(901, Lpn.LPN_ID, "admin")
        Assert.Throws(Of Exception)(Sub() svc.SpProPickingManyLines(901, Lpn.LPN_ID, "9901:2;9902:7", "admin"))
        svc.SpProPickingManyLines(901, Lpn.LPN_ID, "9901:2;9902:6", "admin")
        Assert.Equal({"2:LPN0002", "6:LPN0002"}, svc.VobPickingTaskLinesVo1(901, Nothing).OrderBy(Function(l) l.TPL_ID).Select(Function(l) l.TPL_QTY_SELECTED.Value.ToString("0") & ":" & l.CONTAINER_CODE))
        ' The quantity is added to what was already selected: 0.5 plus the earlier 2 gives 2.5.
        svc.SpProPickingManyLines(901, Lpn.LPN_ID, "9901:0,500000", "admin") ' a fraction as the screen writes it
        Assert.Equal(2.5D, svc.VobPickingTaskLinesVo1(901, Nothing).Single(Function(l) l.TPL_ID = 9901).TPL_QTY_SELECTED.Value)
        ' Writes a fixed state back onto LPN0002, because Dispose never touches TIN_LPNS.
        Run("UPDATE TIN_LPNS SET LPN_STATE = 'RI' WHERE LPN_CODE = 'LPN0002'")
    End Sub

    <Fact>
    Public Sub ProcessTasksOfTheChosenTypesGoToAConnectedUser()
        ' Logs 'operador' in at owner 1, depot 1. The assignments further down show this is user
        ' 2, and seeded tasks 902 and 903 already belong to user 2, which is where QTY_TASKS = 2
        ' comes from.
        Run("INSERT INTO TRP_CONNECTION_LOGS (LOG_USER_NAME, LOG_OWNER_ID, LOG_DEPOT_ID, LOG_LOG_TYPE) VALUES ('operador', 1, 1, 'D')")
        Dim svc As IServiceOutbound = New ServiceOutbound
        Dim User = svc.VrpConnectedUsersVo2GetAllUsers(1, 1, Nothing).Single
        Assert.Equal({"operador", "2"}, {User.USR_NAME, User.QTY_TASKS.Value.ToString("0")})
        ' Assigning tasks of type "PW" leaves 901 untouched. Assigning type "PK" gives it to user
        ' 2 and activates it, while 903 keeps its completed state.
        svc.SpProUserTaskChange(1, 1, 1, "PW", "Y", User.USR_ID, "admin")
        Assert.Null(State(901).TSK_USER_ID)
        svc.SpProUserTaskChange(1, 1, 1, "PK", "Y", User.USR_ID, "admin")
        Assert.Equal({"AC", "2", "CP"}, {State(901).TSK_STATE, State(901).TSK_USER_ID.ToString, State(903).TSK_STATE})
        ' Clears the whole connection log table, not just the row inserted above.
        Run("DELETE FROM TRP_CONNECTION_LOGS")
    End Sub

    <Fact>
    Public Sub OutboundTaskQueryListsADispatchTaskAndCancelsIt()
        ' Dispatch task 904 has no picking-task row, so the subqueries in Dispose never reach it.
        ' The Finally block removes both of its rows instead.
        Run("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE, TSK_PRIORITY) VALUES (904, 1, 1, 2, 2, 'PE', 1)")
        Run("INSERT INTO TOB_OUTBOUND_TASKS (TOB_ID, TOB_TASK_ID, TOB_PACKING_SLIP_ID, TOB_CASES) VALUES (904, 904, 801, 2)")
        Try
            Using f As New QueryTobOutboundTaskForm_Mod(Login())
                f.Show() : Pump(800)
                Ctl(Of TextBox)(f, "TxtPackingSlip").Text = "801"
                Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
                Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
                Assert.Equal({904L}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("TSK_ID").Value)).ToArray)
                Grid.Rows(0).Selected = True
                ' Answers the cancel confirmation with Yes. PerformClick runs the handler
                ' synchronously, and the timer fires inside the box's message loop.
                Dim Answer As New Timer With {.Interval = 200}
                AddHandler Answer.Tick, Sub()
                                            For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                                m.DialogResult = DialogResult.Yes
                                            Next
                                        End Sub
                Answer.Start()
                Ctl(Of ToolStripButton)(f, "TlsCancel").PerformClick() : Answer.Stop()
                Assert.Equal("CA", State(904).TSK_STATE)
            End Using
        Finally
            Run("DELETE FROM TOB_OUTBOUND_TASKS WHERE TOB_ID = 904")
            Run("DELETE FROM TMT_TASKS WHERE TSK_ID = 904")
        End Try
    End Sub

    ''' <summary>The "manage tasks" dialog takes a click on its task type grid's connection status header before any search,
    ''' while the grid has no rows, without an error.</summary>
    <Fact>
    Public Sub ManageTasksDialogTakesAStatusHeaderClickOnItsEmptyGrid()
        ' Any message box the header click raises is captured here, so the empty list asserted at
        ' the end shows that no error was reported.
        Dim Messages As New List(Of String)
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                        Messages.Add(CStr(m.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m)))
                                        m.DialogResult = DialogResult.OK
                                    Next
                                End Sub
        ' Builds a one-row table in the shape the dialog expects for a process. Rows.Add returns
        ' the new DataRow, which is passed straight to the constructor.
        Dim Pro As New DataTable
        For Each c In {"PRO_ID", "PRO_LINES", "PRO_DESCRIPTION", "PRO_STATE"} : Pro.Columns.Add(c) : Next
        Using d As New ManageTaskByProcessForm(Login(), Pro.Rows.Add(1, 3, "PROCESO 1", "PE"))
            d.Show() : Pump(800)
            Dim Grid = Ctl(Of DataGridView)(d, "DgvByTaskType")
            Answer.Start()
            ' Row index -1 marks a header click. The handler is called before any search, while
            ' DgvByTaskType has no rows.
            d.GetType.GetMethod("DgvByTaskType_ColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {Grid, New DataGridViewCellMouseEventArgs(Grid.Columns("LOG_LOG_TYPE_IMG").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Pump(300) : Answer.Stop()
            Assert.Empty(Messages)
        End Using
    End Sub

    ''' <summary>The process screen's "manage tasks" dialog lists the connected user by task type, on the terminal and among
    ''' all users, and hands the chosen user the process's picking tasks, activating them.</summary>
    <Fact>
    Public Sub ManageTasksDialogHandsTheProcessTasksToAConnectedUser()
        ' Logs 'operador' in on terminal RF-01 and links user 2 to task types 1 and 2, so the
        ' dialog has one connected user to offer for both types.
        Run("INSERT INTO TRP_CONNECTION_LOGS (LOG_USER_NAME, LOG_TERMINAL_UID, LOG_OWNER_ID, LOG_DEPOT_ID, LOG_LOG_TYPE) VALUES ('operador', 'RF-01', 1, 1, 'I')")
        Run("INSERT INTO TMT_TASKTYPES_USERS (TTU_ID, TTU_OWNER_ID, TTU_DEPOT_ID, TTU_TASKTYPE_ID, TTU_USER_ID, TTU_WEIGHT, TTU_WEIGHTING) VALUES (901, 1, 1, 1, 2, 1, 50), (902, 1, 1, 2, 2, 1, 50)")
        Dim Seen As New List(Of String), Messages As New List(Of String)
        Dim Answer As New Timer With {.Interval = 200}, Drive As New Timer With {.Interval = 300}
        AddHandler Answer.Tick, Sub()
                                    For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
                                        Messages.Add(CStr(m.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m)))
                                        m.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        ' Works the dialog from a timer tick, so its steps run on the UI thread while the toolbar
        ' click that opened it is still being handled. The tick waits until BtnSearch is enabled
        ' and stops itself, so the steps run once. Any exception is kept in Messages and the
        ' dialog is closed, so the test ends with a failed count instead of hanging.
        AddHandler Drive.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of ManageTaskByProcessForm).FirstOrDefault
                                   If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Return
                                   Drive.Stop()
                                   Try
                                       Ctl(Of Button)(d, "BtnSearch").PerformClick()
                                       Dim ByType = Ctl(Of DataGridView)(d, "DgvByTaskType")
                                       Seen.AddRange(CType(ByType.DataSource, List(Of VRP_TMCONNECTED_USERS_VO2)).Select(Function(u) u.USR_NAME & ":" & u.TTT_CODE & ":" & u.QTY_TASKS))
                                       Seen.AddRange(CType(Ctl(Of DataGridView)(d, "DgvOnlyTerminal").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("USR_NAME")) & ":" & CStr(r("TOTAL_QTY_TASKS"))))
                                       Seen.AddRange(CType(Ctl(Of DataGridView)(d, "DgvAllUsersConnected").DataSource, List(Of VRP_CONNECTED_USERS_VO2)).Select(Function(u) u.USR_NAME & ":" & u.LOG_LOG_TYPE))
                                       ' Selects the first user row. The menu is shown and closed
                                       ' on the grid so that TlsSelect acts on that grid's
                                       ' selection.
                                       ByType.Rows(0).Selected = True
                                       Dim Menu = Ctl(Of ContextMenuStrip)(d, "ContextMenuStrip1")
                                       ' A right click on the grid: Mono's menu learns the grid it opens on as the click would tell it.
                                       Menu.GetType.GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Menu, {ByType})
                                       Menu.Show(ByType, New Point(5, 5)) : Menu.Close()
                                       Ctl(Of ToolStripMenuItem)(d, "TlsSelect").PerformClick()
                                       Ctl(Of CheckBox)(d, "ChkPickingAssing").Checked = True
                                       Ctl(Of CheckBox)(d, "ChkActiveTasks").Checked = True
                                       Ctl(Of Button)(d, "BtnSelected").PerformClick()
                                       If d.Visible Then d.Close()
                                   Catch ex As Exception
                                       Messages.Add(ex.ToString) : d.Close()
                                   End Try
                               End Sub
        Try
            Using f As New QueryTobProcessOrdersForm_Mod(Login())
                f.Show() : Pump(800)
                Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
                ' Making process 1's row the current cell is what tells TlsManageTasks which
                ' process to open.
                Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("PRO_ID").Value) = 1).Cells(0)
                Answer.Start() : Drive.Start()
                Ctl(Of ToolStripButton)(f, "TlsManageTasks").PerformClick()
            End Using
            ' The by-type grid shows user 2 with 2 tasks of type PK, which are 902 and 903, and 0
            ' of type PW. The terminal grid shows the same 2 in total. The all-users grid shows
            ' the 'I' log type.
            Assert.Equal({"operador:2", "operador:I", "operador:PK:2", "operador:PW:0"}, Seen.OrderBy(Function(x) x, StringComparer.Ordinal))
            Assert.Equal(2, Messages.Count) ' the confirmation and the notice of the assignment
            Assert.Equal({"AC", "2"}, {State(901).TSK_STATE, State(901).TSK_USER_ID.ToString})
        Finally
            ' Stops both timers even when an assertion above fails, so they cannot tick during
            ' later tests.
            Answer.Stop() : Drive.Stop()
            Run("DELETE FROM TMT_TASKTYPES_USERS WHERE TTU_ID IN (901, 902)")
            Run("DELETE FROM TRP_CONNECTION_LOGS")
        End Try
    End Sub

End Class
