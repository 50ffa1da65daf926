Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's picking tasks of process 1 (each test puts task 901 pending, 902 active, 903 completed and
''' takes them away) through the task screen and the service calls its menu items make (PK_MAINTENANCE.SP_TASKS_*).</summary>
Public Class PickingTaskTests
    Implements IDisposable

    Public Sub New()
        Run("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE, TSK_PRIORITY) VALUES (901, 1, 1, 1, NULL, 'PE', 5), (902, 1, 1, 1, 2, 'AC', 5), (903, 1, 1, 1, 2, 'CP', 5)")
        Run("INSERT INTO TOB_PICKING_TASKS (TPK_ID, TPK_TASK_ID, TPK_PROCESS_ORDER_ID) VALUES (901, 901, 1), (902, 902, 1), (903, 903, 1)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("DELETE FROM TOB_PICKING_TASKS WHERE TPK_ID IN (901, 902, 903)")
        Run("DELETE FROM TMT_TASKS WHERE TSK_ID IN (901, 902, 903)")
    End Sub

    Private Shared Sub Run(Sql As String)
        Using c As New ContextOutbound
            c.Database.ExecuteSqlCommand(Sql)
        End Using
    End Sub

    Private Shared Function State(Id As Long) As TMT_TASKS
        Using c As New ContextOutbound
            Return c.TMT_TASKS.AsNoTracking.Single(Function(t) t.TSK_ID = Id)
        End Using
    End Function

    <Fact>
    Public Sub TaskScreenListsTheProcessTasks()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim ctx As New SecurityContext
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Using f As New TaskTobProcessOrdersForm_Mod(ctx, 1, "PK")
            f.Show()
            Dim t = Now.AddMilliseconds(1500)
            While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
            Dim Grid = CType(f.GetType.GetField("_DgvPickingTasks", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            Dim Ids = Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("TPK_ID").Value)).ToList()
            Assert.Equal({901L, 902L, 903L}, Ids.OrderBy(Function(i) i).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub TasksAreEnabledCompletedAndCancelledOnlyFromAnOpenState()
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

End Class
