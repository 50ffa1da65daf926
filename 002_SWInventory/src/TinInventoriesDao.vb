Imports Oracle.DataAccess.Client
''' <summary>
''' Physical inventories (TIN_INVENTORIES), their count orders (TIN_INVENTORY_TASKS) and the locations each
''' order counts (TIN_INVTASKLINES), for EditTinInventories.
''' </summary>
Public Class TinInventoriesDao
    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Private Shared Function P(Name As String, Value As Object) As OracleParameter
        Return New OracleParameter(Name, If(Value, DBNull.Value))
    End Function

    ''' <summary>
    ''' Creates the inventory when INVT_ID is 0, else updates its name, state, counts and notes; returns its id.
    ''' </summary>
    Public Function Save(ByVal Inventory As VIN_INVENTORIES_VO1, ByVal User As String) As Long
        If Inventory.INVT_ID = 0 Then
            ' One session for the insert and LAST_INSERT_ID.
            Context.Database.Connection.Open()
            Context.Database.ExecuteSqlCommand("INSERT INTO TIN_INVENTORIES (INVT_NAME, INVT_OWNER_ID, INVT_DEPOT_ID, INVT_STATE, INVT_COUNTS, INVT_DATE_START, INVT_NOTES, INVT_CREATED_BY, INVT_MODIFIED_BY) " &
                                               "VALUES (:p_name, :p_owner, :p_depot, :p_state, :p_counts, :p_start, :p_notes, :p_user, :p_user2)",
                                               P("p_name", Inventory.INVT_NAME), P("p_owner", Inventory.INVT_OWNER_ID), P("p_depot", Inventory.INVT_DEPOT_ID),
                                               P("p_state", Inventory.INVT_STATE), P("p_counts", Inventory.INVT_COUNTS), P("p_start", Inventory.INVT_DATE_START),
                                               P("p_notes", Inventory.INVT_NOTES), P("p_user", User), P("p_user2", User))
            Return Context.Database.SqlQuery(Of Long)("SELECT LAST_INSERT_ID() FROM DUAL").Single()
        End If
        Context.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORIES SET INVT_NAME = :p_name, INVT_STATE = :p_state, INVT_COUNTS = :p_counts, INVT_DATE_END = :p_end, INVT_NOTES = :p_notes, " &
                                           "INVT_MODIFIED_BY = :p_user, INVT_MODIFIED_ON = CURRENT_TIMESTAMP, INVT_VERSION = INVT_VERSION + 1 WHERE INVT_ID = :p_id",
                                           P("p_name", Inventory.INVT_NAME), P("p_state", Inventory.INVT_STATE), P("p_counts", Inventory.INVT_COUNTS),
                                           P("p_end", Inventory.INVT_DATE_END), P("p_notes", Inventory.INVT_NOTES), P("p_user", User), P("p_id", Inventory.INVT_ID))
        Return Inventory.INVT_ID
    End Function

    Public Function GetByKey(ByVal InventoryId As Long) As VIN_INVENTORIES_VO1
        Return Context.VIN_INVENTORIES_VO1.FirstOrDefault(Function(o) o.INVT_ID = InventoryId)
    End Function

    ''' <summary>
    ''' The count orders of an inventory for one count number (all counts when Count is 0), by user.
    ''' </summary>
    Public Function GetTasks(ByVal InventoryId As Long, ByVal Count As Long) As List(Of TIN_INVENTORY_TASKS)
        Return Context.Database.SqlQuery(Of TIN_INVENTORY_TASKS)("SELECT INVT_TASK_ID, INVT_TASK_INVENTORY_ID, INVT_TASK_COUNT, INVT_TASK_USER, INVT_TASK_STATE FROM TIN_INVENTORY_TASKS " &
                                                                 "WHERE INVT_TASK_INVENTORY_ID = :p_id AND (INVT_TASK_COUNT = :p_count OR :p_count2 = 0) AND INVT_TASK_DELETED = 'N' ORDER BY INVT_TASK_USER, INVT_TASK_ID",
                                                                 P("p_id", InventoryId), P("p_count", Count), P("p_count2", Count)).ToList()
    End Function

    ''' <summary>
    ''' A new pending count order of the count number for the user; the count must be one the inventory has.
    ''' </summary>
    Public Function CreateTask(ByVal InventoryId As Long, ByVal Count As Long, ByVal TaskUser As String, ByVal User As String) As Long
        Dim Inventory = GetByKey(InventoryId)
        If Inventory Is Nothing Then Throw New Exception("El inventario no existe")
        If Inventory.INVT_STATE = "CE" Then Throw New Exception("El inventario está cerrado")
        If Count < 1 OrElse Count > Inventory.INVT_COUNTS Then Throw New Exception(String.Format("El inventario tiene {0} conteos", Inventory.INVT_COUNTS))
        Context.Database.Connection.Open()
        Context.Database.ExecuteSqlCommand("INSERT INTO TIN_INVENTORY_TASKS (INVT_TASK_INVENTORY_ID, INVT_TASK_COUNT, INVT_TASK_USER, INVT_TASK_CREATED_BY, INVT_TASK_MODIFIED_BY) VALUES (:p_id, :p_count, :p_task_user, :p_user, :p_user2)",
                                           P("p_id", InventoryId), P("p_count", Count), P("p_task_user", TaskUser), P("p_user", User), P("p_user2", User))
        Return Context.Database.SqlQuery(Of Long)("SELECT LAST_INSERT_ID() FROM DUAL").Single()
    End Function

    Public Sub SetTaskState(ByVal TaskId As Long, ByVal State As String, ByVal User As String)
        Context.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORY_TASKS SET INVT_TASK_STATE = :p_state, INVT_TASK_MODIFIED_BY = :p_user, INVT_TASK_MODIFIED_ON = CURRENT_TIMESTAMP WHERE INVT_TASK_ID = :p_id",
                                           P("p_state", State), P("p_user", User), P("p_id", TaskId))
    End Sub

    ''' <summary>
    ''' Deletes an order and its lines; an order with a count registered stays.
    ''' </summary>
    Public Sub DeleteTask(ByVal TaskId As Long, ByVal User As String)
        If Context.Database.SqlQuery(Of Long)("SELECT COUNT(*) FROM TIN_INVTASKLINES WHERE ITL_TASK_ID = :p_id AND ITL_QTY_COUNTED IS NOT NULL", P("p_id", TaskId)).Single() > 0 Then
            Throw New Exception("La orden tiene conteos registrados")
        End If
        Context.Database.ExecuteSqlCommand("DELETE FROM TIN_INVTASKLINES WHERE ITL_TASK_ID = :p_id", P("p_id", TaskId))
        Context.Database.ExecuteSqlCommand("UPDATE TIN_INVENTORY_TASKS SET INVT_TASK_DELETED = 'Y', INVT_TASK_MODIFIED_BY = :p_user, INVT_TASK_MODIFIED_ON = CURRENT_TIMESTAMP WHERE INVT_TASK_ID = :p_id",
                                           P("p_user", User), P("p_id", TaskId))
    End Sub

    ''' <summary>
    ''' Adds the locations (comma separated ids) to the order; returns how many lines were made.
    ''' </summary>
    Public Function CreateLines(ByVal TaskId As Long, ByVal LocationType As String, ByVal Locations As String, ByVal User As String) As Long
        Dim p_returnvalue As New ObjectParameter("p_returnvalue", GetType(Decimal))
        Dim p_msg As New ObjectParameter("p_msg", "")
        Context.PK_INVT_INVENTORIES_TIN_INVTASKLINES_CREATE_ALL(TaskId, LocationType, Locations, User, p_returnvalue, p_msg)
        If CStr(p_msg.Value) <> "EXIT_SUCCESS" Then Throw New Exception(CStr(p_msg.Value))
        Return CLng(p_returnvalue.Value)
    End Function

    ''' <summary>
    ''' Takes the locations (comma separated ids) out of the order, except those already counted.
    ''' </summary>
    Public Function DeleteLines(ByVal TaskId As Long, ByVal Locations As String) As Long
        Return Context.Database.ExecuteSqlCommand("DELETE FROM TIN_INVTASKLINES WHERE ITL_TASK_ID = :p_id AND ITL_QTY_COUNTED IS NULL AND FIND_IN_SET(ITL_LOCATION_ID, :p_locations) > 0",
                                                  P("p_id", TaskId), P("p_locations", Locations))
    End Function

    ''' <summary>
    ''' Closes the inventory and sets each counted location's stock to its last count (the rule is at
    ''' PK_INVT_INVENTORIES.TIN_INVENTORIES_CLOSE_ADJUST); returns how many locations changed.
    ''' </summary>
    Public Function CloseAndAdjust(ByVal InventoryId As Long, ByVal User As String) As Long
        Dim p_returnvalue As New ObjectParameter("p_returnvalue", GetType(Decimal))
        Dim p_msg As New ObjectParameter("p_msg", "")
        Context.PK_INVT_INVENTORIES_TIN_INVENTORIES_CLOSE_ADJUST(InventoryId, User, p_returnvalue, p_msg)
        If CStr(p_msg.Value) <> "EXIT_SUCCESS" Then Throw New Exception(CStr(p_msg.Value))
        Return CLng(p_returnvalue.Value)
    End Function

    ''' <summary>
    ''' The lines of every order of the inventory, by count, order and location.
    ''' </summary>
    Public Function GetLines(ByVal InventoryId As Long) As List(Of VIN_INVTASKLINES_VO1)
        Return Context.Database.SqlQuery(Of VIN_INVTASKLINES_VO1)("SELECT * FROM VIN_INVTASKLINES_VO1 WHERE INVT_TASK_INVENTORY_ID = :p_id ORDER BY INVT_TASK_COUNT, ITL_TASK_ID, RCP_CODE",
                                                                  P("p_id", InventoryId)).ToList()
    End Function

    ''' <summary>
    ''' Registers the quantity counted at a line; Nothing takes the count back.
    ''' </summary>
    Public Sub SetCount(ByVal LineId As Long, ByVal Qty As Decimal?, ByVal User As String)
        If Qty.HasValue AndAlso Qty.Value < 0 Then Throw New Exception("La cantidad contada no puede ser negativa")
        Context.Database.ExecuteSqlCommand("UPDATE TIN_INVTASKLINES SET ITL_QTY_COUNTED = :p_qty, ITL_COUNTED_BY = :p_user, ITL_COUNTED_ON = CASE WHEN :p_qty2 IS NULL THEN NULL ELSE CURRENT_TIMESTAMP END WHERE ITL_ID = :p_id",
                                           P("p_qty", Qty), P("p_user", If(Qty.HasValue, User, Nothing)), P("p_qty2", Qty), P("p_id", LineId))
    End Sub

    ''' <summary>
    ''' For each order of the count whose lines differ from the system or were not counted, a new order of
    ''' the next count for the same user with those locations. Returns how many orders were made.
    ''' </summary>
    Public Function Recount(ByVal InventoryId As Long, ByVal Count As Long, ByVal User As String) As Integer
        Dim Pending = GetLines(InventoryId).Where(Function(o) o.INVT_TASK_COUNT = Count AndAlso (Not o.ITL_QTY_COUNTED.HasValue OrElse o.ITL_DIFFERENCE <> 0)).ToList()
        If Pending.Count = 0 Then Throw New Exception(String.Format("El conteo {0} no tiene diferencias", Count))
        Dim Made As Integer = 0
        For Each Task In Pending.GroupBy(Function(o) New With {Key o.ITL_TASK_ID, Key o.INVT_TASK_USER})
            Dim TaskId = CreateTask(InventoryId, Count + 1, Task.Key.INVT_TASK_USER, User)
            CreateLines(TaskId, "U", String.Join(",", Task.Select(Function(o) o.ITL_LOCATION_ID)), User)
            Made += 1
        Next
        Return Made
    End Function
End Class
