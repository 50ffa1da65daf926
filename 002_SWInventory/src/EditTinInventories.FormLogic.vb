Partial Public Class EditTinInventories
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every read and write the form makes goes through this one service instance. It is created
    ''' when the field is initialised, so it exists before the constructor and the Load handler run.
    ''' </summary>
    Private ServiceInventory As IServiceInventory = New ServiceInventory()

    '' Relación de clave= Ubicacion, Valor=Contador Piezas
    Private LocationCounts As New Hashtable()
    ''' <summary>
    ''' This is the page size, the number of rows asked for per request.
    ''' </summary>
    Private Range As Long = 5
    ''' <summary>
    ''' This is the zero-based offset of the first row on the current page, and it is passed to
    ''' GetLocations together with Range. Search(True) resets it to 0, and the Previous and Next
    ''' buttons move it in steps of Range.
    ''' </summary>
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' The value -1 means no count has been fetched yet, which leaves the range label empty and
    ''' Refresh enabled.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' This sets up the list behaviour that the drag handlers and menus rely on, then fills the
    ''' form through LoadInventory. The Load handler is its only caller, so ctx, Inventory and
    ''' Action have already been assigned by the constructor when it runs.
    ''' </summary>
    Private Sub StartTask()
        Try

            LsVwLocation.GridLines = True
            LsVwLocation.FullRowSelect = True
            ' This keeps the selection visible while focus is on another list during a drag.
            LsVwLocation.HideSelection = False
            LsVwLocation.MultiSelect = True
            LsVwLocation.View = View.SmallIcon
            ' AllowDrop has to be set on both location lists, or their DragEnter and DragDrop
            ' handlers never fire and locations cannot move between the pending list and an order.
            LsVwLocation.AllowDrop = True
            ListViewUbicacionesSt.AllowDrop = True
            ListViewUbicacionesSt.MultiSelect = True
            ListViewGruposC1.View = View.List
            ListViewGruposC1.ContextMenuStrip = ContextMenuStrip1
            ListViewSubTareasC1.ContextMenuStrip = ContextMenuStripOT
            Panel11.ContextMenuStrip = CMStripOTsRefresh
            ' LoadInventory reads ctx, Inventory and Action, so it has to run after the
            ' constructor has assigned them.
            LoadInventory()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub EditTinInventories_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            StartTask()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The navigator is initialised before any count is fetched. With EstimatedRowCount at -1 and
    ''' CurrentIndex at 0, Previous is disabled (0 &lt;&gt; 0 is false) and Next is disabled (-1
    ''' &gt; 5 is false). A Nothing inventory, or any Action other than EDITAR, makes LoadInventory
    ''' build a new header.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, Optional _Inventory As VIN_INVENTORIES_VO1 = Nothing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitializeNavigator()

        ctx = _ctx
        Inventory = _Inventory
        Me.Action = Action

    End Sub

    ''' <summary>
    ''' This one handler serves all four search boxes, so Enter in any of them starts a fresh search
    ''' from the first page.
    ''' </summary>
    Private Sub TxtPlatformSrc_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPlatformSrc.KeyUp, TxtColumnSrc.KeyUp, TxtHeightSrc.KeyUp, TxtDepthSrc.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub


    ''' <summary>
    ''' This builds the filter from the text boxes, reloads the page at CurrentIndex, re-reads the
    ''' total and rebuilds the navigator. Pass True for a new search and False when paging or
    ''' refreshing.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim Filter As String = ""
            ' Fields are always joined in the order platform;column;height;depth with empty ones
            ' kept, so positions stay fixed: platform 1 and height 3 give "1;;3;".
            Filter &= TxtPlatformSrc.Text & ";" & TxtColumnSrc.Text & ";" & TxtHeightSrc.Text & ";" & TxtDepthSrc.Text

            If Initialize Then
                ' A new search restarts at the first page, while paging and refresh keep the
                ' current index.
                CurrentIndex = 0

            End If
            ' The list is cleared first so that each page replaces the previous one instead of
            ' being appended to it.
            LsVwLocation.Items.Clear()
            LsVwLocation.Items.AddRange(LoadLocations(Filter))
            ' The count is read after the page loads, and the navigator is rebuilt only afterwards
            ' so the buttons and label match the new total.
            EstimatedRowCount = ServiceInventory.GetCountLocations(Filter, ctx.Depot.DPT_ID)

            InitializeNavigator()

        Catch ex As Exception
            ' The error is shown and not rethrown. If the count call fails, EstimatedRowCount
            ' keeps its old value and the navigator is not rebuilt for this search.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' This fetches at most Range rows starting at CurrentIndex. Each entry becomes an item whose
    ''' Text is the display value and whose ValueItem is the key, and the drop handler later sends
    ''' these keys as location ids.
    ''' </summary>
    Private Function LoadLocations(Filters As String) As MyListViewItem()
        Try
            Dim MyLocations As New List(Of MyListViewItem)()
            ' Keys are location values and values are display text; Hashtable order is not
            ' guaranteed, so list order can vary between loads.
            Dim Registros As Hashtable = ServiceInventory.GetLocations(Filters, ctx.Depot.DPT_ID, CurrentIndex, Range)

            For Each Key As String In Registros.Keys


                Dim vOReg As New MyListViewItem
                vOReg.Text = CType(Registros(Key), String)
                vOReg.ValueItem = Key

                MyLocations.Add(vOReg)
            Next
            Return MyLocations.ToArray()

        Catch ex As Exception
            ' On failure an empty array is returned, so the list is cleared instead of keeping the
            ' old page.
            MessageBox.Show(ex.Message)
            Return New List(Of MyListViewItem)().ToArray()
        End Try
    End Function

    ''' <summary>
    ''' The array's upper bound is Count - 1, so it holds exactly one slot per selected item. The
    ''' items themselves are carried in the data object, which lets a drop target check each item's
    ''' ListView to see which list it came from.
    ''' </summary>
    Private Sub ListViewUbicacionesSt_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles ListViewUbicacionesSt.ItemDrag
        '' Set the value of the data object to the file data.
        Dim fileData(CType(sender.SelectedItems.Count - 1, Integer)) As MyListViewItem
        Dim i As Integer = 0
        For Each PieFicha As MyListViewItem In sender.SelectedItems
            fileData(i) = PieFicha
            i = i + 1
        Next

        ' This format string must match the one checked in DragEnter and read in Drop.
        sender.DoDragDrop(New DataObject("System.Windows.Forms.MyListViewItem()", fileData), DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' DoDragDrop offers only Move, so Move is the one effect accepted when the format matches.
    ''' </summary>
    Private Sub ListViewUbicacionesSt_DragEnter(sender As Object, e As DragEventArgs) Handles ListViewUbicacionesSt.DragEnter
        '' Determine whether item data exists in the drop data. If not, then 
        '' the drop effect reflects that the drop cannot occur.
        If Not (e.Data.GetDataPresent("System.Windows.Forms.MyListViewItem()")) Then
            e.Effect = DragDropEffects.None
            Return
        End If

        e.Effect = DragDropEffects.Move

    End Sub

    ''' <summary>
    ''' This adds the locations dragged from the pending list as lines of the selected order, then
    ''' redisplays that order's locations.
    ''' </summary>
    Private Sub ListViewUbicacionesSt_Drop(sender As Object, e As DragEventArgs) Handles ListViewUbicacionesSt.DragDrop


        Try
            Cursor.Current = Cursors.WaitCursor

            ' Reading with the same format string returns the very array that ItemDrag packed.
            Dim FileData() As MyListViewItem = CType(e.Data.GetData("System.Windows.Forms.MyListViewItem()"), MyListViewItem())
            ' Drops go to the first selected item in ListViewSubTareasC1 (the count order); with none
            ' selected Item(0) throws, and the catch shows the message.
            Dim SelectedLocation As MyListViewItem = CType(ListViewSubTareasC1.SelectedItems.Item(0), MyListViewItem)


            Dim ListaTomada As New List(Of MyListViewItem)()
            Dim ListaOriginales As New List(Of String)()
            ' Only the pending locations (LsVwLocation) are added; a drop from this same list does nothing.
            For Each Item As MyListViewItem In FileData
                If Item.ListView Is LsVwLocation Then
                    ListaTomada.Add(Item)
                    ListaOriginales.Add(CStr(Item.ValueItem))
                End If
            Next
            ' When nothing came from the pending list, no service call is made and nothing is
            ' reloaded.
            If ListaOriginales.Count > 0 Then
                ' The order id comes from the ValueItem that LoadTasks set to INVT_TASK_ID. The
                ' location ids are joined with commas, so three dragged locations become a single
                ' text such as "12,15,20".
                ServiceInventory.TinInvTaskLinesCreate(CLng(SelectedLocation.ValueItem), "U", String.Join(",", ListaOriginales), ctx.UserName)
                ' The order's locations are re-read from the service, so the list shows the lines
                ' as stored. The pending list is not reloaded.
                LoadTaskLocations()
            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' This packs items in the same format as the order list does, so either list can accept the
    ''' other's items.
    ''' </summary>
    Private Sub LsVwLocation_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles LsVwLocation.ItemDrag

        Dim fileData(CType(sender.SelectedItems.Count - 1, Integer)) As MyListViewItem
        Dim i As Integer = 0
        For Each PieFicha As MyListViewItem In sender.SelectedItems
            fileData(i) = PieFicha
            i = i + 1
        Next

        sender.DoDragDrop(New DataObject("System.Windows.Forms.MyListViewItem()", fileData), DragDropEffects.Move)

    End Sub

    Private Sub LsVwLocation_DragEnter(sender As Object, e As DragEventArgs) Handles LsVwLocation.DragEnter

        '' Determine whether item data exists in the drop data. If not, then 
        '' the drop effect reflects that the drop cannot occur.
        If Not (e.Data.GetDataPresent("System.Windows.Forms.MyListViewItem()")) Then
            e.Effect = DragDropEffects.None
            Return
        End If

        e.Effect = DragDropEffects.Move

    End Sub


    ''' <summary>
    ''' Unlike a drop onto the order list, this one checks that an order is selected and does
    ''' nothing when none is.
    ''' </summary>
    Private Sub LsVwLocation_Drop(sender As Object, e As DragEventArgs) Handles LsVwLocation.DragDrop
        ' Locations dragged back from the order (ListViewUbicacionesSt) leave it, except those counted.
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim FileData() As MyListViewItem = CType(e.Data.GetData("System.Windows.Forms.MyListViewItem()"), MyListViewItem())
            ' Only items from the order list count here. Their ValueItem is ITL_LOCATION_ID as
            ' text, set in LoadTaskLocations, so two items give "12,15".
            Dim Locations = FileData.Where(Function(o) o.ListView Is ListViewUbicacionesSt).Select(Function(o) CStr(o.ValueItem)).ToList()
            If Locations.Count > 0 AndAlso ListViewSubTareasC1.SelectedItems.Count > 0 Then
                ServiceInventory.TinInvTaskLinesDelete(CLng(CType(ListViewSubTareasC1.SelectedItems(0), MyListViewItem).ValueItem), String.Join(",", Locations))
                LoadTaskLocations()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "Paginators"


    ''' <summary>
    ''' This derives the button states and the label only from CurrentIndex, Range and
    ''' EstimatedRowCount, without calling the service. It runs in the constructor and after every
    ''' search.
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty


        BtnRefresh.Enabled = EstimatedRowCount <> 0
        ' Previous is enabled at any non-zero index; from index 5 with a range of 5 it returns to
        ' 0.
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        ' Next is enabled only while rows remain past this page: 12 rows at index 5 give 12 > 10;
        ' at index 10, 12 > 15 is false.
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        ' A count of -1 skips this block, so the label stays empty.
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                ' With no rows the label reads "0-0" rather than "1-0".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            ElseIf Range <> 0 Then
                ' The label is 1-based: index 5, range 5 and 12 rows show "6-10", and index 10
                ' shows "11-12".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                ' A range of 0 shows every row up to the total.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, EstimatedRowCount, Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If


    End Sub

    ''' <summary>
    ''' The current index is kept but the filter is re-read from the text boxes, so edits in those
    ''' boxes apply to the page already shown.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    ''' <summary>
    ''' This moves back one page, clamped at 0, then reloads that page without resetting the index.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Stepping back never goes below 0: index 3 with range 5 lands on 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            ' Search rebuilds the navigator right after this, and at index 0 it disables Previous
            ' again anyway.
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' With index 5, range 5 and 12 rows, 10 &lt; 12 holds and the index moves to 10. At index 10,
    ''' 15 &lt; 12 is false and the index stays at 10.
    ''' </summary>
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' On the last page the index stays put, so the search reloads the same page.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region


#Region "Inventario"

    ''' <summary>
    ''' This is the header being edited. A non-zero INVT_ID marks it as saved, and that enables the
    ''' detail tabs and the close buttons.
    ''' </summary>
    Private Inventory As VIN_INVENTORIES_VO1
    ''' <summary>
    ''' After the first save this becomes EDITAR, so later calls to LoadInventory reload the header
    ''' from the service instead of building a new one.
    ''' </summary>
    Private Action As Util.ActionForm
    ''' <summary>
    ''' Set once the header is saved, so the query that opened the form searches again.
    ''' </summary>
    Private Saved As Boolean = False
    ''' <summary>
    ''' LoadTaskLocations, LoadResults and the recount each overwrite this with every line of the
    ''' inventory.
    ''' </summary>
    Private TaskLines As New List(Of VIN_INVTASKLINES_VO1)
    ''' <summary>
    ''' This is the sort key for the selected order's locations. The Columnas and Alturas menu items
    ''' replace it.
    ''' </summary>
    Private TaskLocationsOrder As Func(Of VIN_INVTASKLINES_VO1, String) = Function(o) o.RCP_CODE
    ''' <summary>
    ''' LoadResults applies this before the search fields. The view menu items replace it, and the
    ''' default keeps every line.
    ''' </summary>
    Private ResultsFilter As Func(Of VIN_INVTASKLINES_VO1, Boolean) = Function(o) True

    ''' <summary>
    ''' The combo sources and the user menu are cleared and rebuilt on each call, so the reloads
    ''' that follow a save or a close do not duplicate entries.
    ''' </summary>
    Private Sub LoadInventory()
        CmbEstado.DisplayMember = "Value"
        CmbEstado.ValueMember = "Key"
        ' SelectedValue matches on Key, so the header state "PE", "PR" or "CE" selects its display
        ' text.
        CmbEstado.DataSource = New List(Of KeyValuePair(Of String, String)) From {
            New KeyValuePair(Of String, String)("PE", "Pendiente"), New KeyValuePair(Of String, String)("PR", "En proceso"), New KeyValuePair(Of String, String)("CE", "Cerrado")}
        AdicionarGrupoToolStripMenuItem.DropDownItems.Clear()
        CmbUsuarioConteos.Items.Clear()
        ' Each user becomes a menu item wired to AddUserTask_Click, which reads the item's Text as
        ' the user for the new order.
        For Each UserName As String In ServiceInventory.TscUsersGetList()
            AdicionarGrupoToolStripMenuItem.DropDownItems.Add(UserName, Nothing, AddressOf AddUserTask_Click)
            CmbUsuarioConteos.Items.Add(UserName)
        Next
        If Action = Util.ActionForm.EDITAR AndAlso Inventory IsNot Nothing Then
            Inventory = ServiceInventory.TinInventoriesGetByKey(Inventory.INVT_ID)
        Else
            ' A new header takes its owner and depot from ctx, starts in state PE, takes the count
            ' number from the spinner's current value and starts today.
            Inventory = New VIN_INVENTORIES_VO1 With {.INVT_OWNER_ID = ctx.Owner.OWN_ID, .INVT_DEPOT_ID = ctx.Depot.DPT_ID, .INVT_STATE = "PE", .INVT_COUNTS = CLng(TxtConteos.Value), .INVT_DATE_START = Today}
        End If
        TxtDenominacion.Text = Inventory.INVT_NAME
        CmbEstado.SelectedValue = Inventory.INVT_STATE
        ' The stored count is clamped to the spinner's range; with a Maximum of 5, a stored 7
        ' would show as 5. Setting a value outside that range would throw.
        TxtConteos.Value = Math.Max(TxtConteos.Minimum, Math.Min(TxtConteos.Maximum, Inventory.INVT_COUNTS))
        LblTitle.Text = If(Inventory.INVT_ID = 0, "Nuevo inventario", Inventory.INVT_NAME)
        ' Count orders need a saved inventory; a closed one only shows its results.
        TabControlDetalle.Enabled = Inventory.INVT_ID <> 0
        ' The designer hides both buttons: saving is for an open inventory, closing for a saved one.
        BtnGuardar.Visible = Inventory.INVT_STATE <> "CE"
        BtnCerrarSinAjustar.Visible = Inventory.INVT_ID <> 0 AndAlso Inventory.INVT_STATE <> "CE"
        BtnCerrarYAjustar.Visible = BtnCerrarSinAjustar.Visible
        ' Both loads need a saved INVT_ID, so a new inventory shows no orders or results.
        If Inventory.INVT_ID <> 0 Then
            LoadTasks()
            LoadResults()
        End If
    End Sub

    ''' <summary>
    ''' This checks the name, saves the header, keeps the id the service returns and reloads the
    ''' form. That reload re-reads the header and enables the detail tabs.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Try
            If TxtDenominacion.Text.Trim = String.Empty Then
                MessageBox.Show("Escriba la denominación del inventario", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Inventory.INVT_NAME = TxtDenominacion.Text.Trim
            Inventory.INVT_COUNTS = CLng(TxtConteos.Value)
            ' For a new header the returned id is the first non-zero INVT_ID, and LoadInventory
            ' uses it to reload.
            Inventory.INVT_ID = ServiceInventory.TinInventoriesSave(Inventory, ctx.UserName)
            Action = Util.ActionForm.EDITAR
            Saved = True
            LoadInventory()
            MessageBox.Show("Inventario guardado", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' When saving fails, the edited name and count stay on the in-memory header, and Saved
            ' is left unchanged.
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This marks the in-memory header as closed with an end date and saves it. The reload then
    ''' hides the save and close buttons.
    ''' </summary>
    Private Sub BtnCerrarSinAjustar_Click(sender As Object, e As EventArgs) Handles BtnCerrarSinAjustar.Click
        Try
            If MessageBox.Show("¿Cerrar el inventario sin ajustar las existencias?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Inventory.INVT_STATE = "CE"
            Inventory.INVT_DATE_END = Now
            ServiceInventory.TinInventoriesSave(Inventory, ctx.UserName)
            Saved = True
            LoadInventory()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the inventory and sets the stock of each counted location to its last count (the rule is at
    ''' PK_INVT_INVENTORIES.TIN_INVENTORIES_CLOSE_ADJUST).
    ''' </summary>
    Private Sub BtnCerrarYAjustar_Click(sender As Object, e As EventArgs) Handles BtnCerrarYAjustar.Click
        Try
            If MessageBox.Show("¿Cerrar el inventario y ajustar las existencias de cada ubicación a su último conteo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            ' Only the inventory id is sent, so name or count edits that have not been saved are
            ' not part of this call. The service's return value is shown as the number of adjusted
            ' locations.
            Dim Adjusted = ServiceInventory.TinInventoriesCloseAndAdjust(Inventory.INVT_ID, ctx.UserName)
            Saved = True
            LoadInventory()
            MessageBox.Show(String.Format("Inventario cerrado, {0} ubicaciones ajustadas", Adjusted), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Any save or close during the session sets Saved, and that makes the dialog return OK to the
    ''' caller. Otherwise the DialogResult is left unchanged.
    ''' </summary>
    Private Sub EditTinInventories_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Saved Then Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The users with orders of the count in TxtConteoS1 (ListViewGruposC1) and the orders of the selected
    ''' user, or of all (ListViewSubTareasC1).
    ''' </summary>
    Private Sub LoadTasks()
        If Inventory Is Nothing OrElse Inventory.INVT_ID = 0 Then Exit Sub
        ' The selected user's text is remembered before the user list is cleared, so the selection
        ' can be restored after the reload.
        Dim SelectedUser As String = If(ListViewGruposC1.SelectedItems.Count > 0, ListViewGruposC1.SelectedItems(0).Text, Nothing)
        Dim Tasks = ServiceInventory.TinInventoryTasksGetList(Inventory.INVT_ID, CLng(TxtConteoS1.Value))
        ' Loading stays True while the lists are cleared and refilled. This makes the
        ' SelectedIndexChanged handlers exit instead of calling LoadTasks or LoadTaskLocations
        ' partway through.
        Loading = True
        ListViewGruposC1.Items.Clear()
        ' Each user appears once, in the order of their first order in Tasks.
        For Each UserName In Tasks.Select(Function(o) o.INVT_TASK_USER).Distinct()
            ListViewGruposC1.Items.Add(UserName).Selected = (UserName = SelectedUser)
        Next
        ListViewSubTareasC1.Items.Clear()
        ' When no user is selected, the orders of all users are listed.
        For Each Task In Tasks.Where(Function(o) SelectedUser Is Nothing OrElse o.INVT_TASK_USER = SelectedUser)
            ' ValueItem holds the order id, which the drop handlers, the menu actions and
            ' VerTareas read back. Tag keeps the whole task.
            Dim Item As New MyListViewItem With {.Text = String.Format("OT {0} - {1}", Task.INVT_TASK_ID, Task.INVT_TASK_USER), .ValueItem = Task.INVT_TASK_ID, .Tag = Task}
            ' Active orders ("AC") use image 2 and every other state uses image 0.
            Item.ImageIndex = If(Task.INVT_TASK_STATE = "AC", 2, 0)
            ListViewSubTareasC1.Items.Add(Item)
        Next
        Loading = False
        ' The refilled order list has nothing selected, so this clears the location list unless a
        ' caller selects an order afterwards.
        LoadTaskLocations()
    End Sub
    Private Loading As Boolean = False

    ''' <summary>
    ''' This lists the locations of the first selected order, sorted by TaskLocationsOrder with the
    ''' location code breaking ties.
    ''' </summary>
    Private Sub LoadTaskLocations()
        ListViewUbicacionesSt.Items.Clear()
        ' The "..." text stays when no order is selected.
        LblStatusUbSel.Text = "..."
        If ListViewSubTareasC1.SelectedItems.Count = 0 Then Exit Sub
        Dim TaskId = CLng(CType(ListViewSubTareasC1.SelectedItems(0), MyListViewItem).ValueItem)
        ' All lines of the inventory are fetched and then filtered here by order id.
        TaskLines = ServiceInventory.TinInvTaskLinesGetList(Inventory.INVT_ID)
        Dim Locations = TaskLines.Where(Function(o) o.ITL_TASK_ID = TaskId).OrderBy(TaskLocationsOrder).ThenBy(Function(o) o.RCP_CODE).ToList()
        For Each Line In Locations
            ' The location id is stored as text, and LsVwLocation_Drop reads it back when lines
            ' are removed.
            ListViewUbicacionesSt.Items.Add(New MyListViewItem With {.Text = Line.RCP_CODE, .ValueItem = Line.ITL_LOCATION_ID.ToString(), .Tag = Line})
        Next
        ' A line counts as counted when ITL_QTY_COUNTED has a value, so 8 lines with 3 counts show
        ' "8 ubicaciones, 3 contadas".
        LblStatusUbSel.Text = String.Format("{0} ubicaciones, {1} contadas", Locations.Count, Locations.Where(Function(o) o.ITL_QTY_COUNTED.HasValue).Count())
    End Sub

    ''' <summary>
    ''' This creates an order for the user on the clicked menu item, in the count currently set in
    ''' TxtConteoS1.
    ''' </summary>
    Private Sub AddUserTask_Click(sender As Object, e As EventArgs)
        Try
            ServiceInventory.TinInventoryTasksCreate(Inventory.INVT_ID, CLng(TxtConteoS1.Value), CType(sender, ToolStripItem).Text, ctx.UserName)
            LoadTasks()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The refresh button, its menu item, a change of count number and a change of selected user
    ''' all reload the orders. The Loading guard ignores the events that LoadTasks raises itself.
    ''' </summary>
    Private Sub BtnRefrestOts_Click(sender As Object, e As EventArgs) Handles BtnRefrestOts.Click, ActualizarToolStripMenuItem.Click, TxtConteoS1.ValueChanged, ListViewGruposC1.SelectedIndexChanged
        If Loading Then Exit Sub
        Try
            LoadTasks()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ListViewSubTareasC1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewSubTareasC1.SelectedIndexChanged
        If Loading Then Exit Sub
        Try
            LoadTaskLocations()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The numbers are zero-padded so that, when columns and heights are numbers, text order
    ''' matches numeric order. Aisle "A", column 7 and height 12 give "A0000700012", and column 10
    ''' then sorts after column 9.
    ''' </summary>
    Private Sub ColumnasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColumnasToolStripMenuItem.Click, AlturasToolStripMenuItem.Click
        If sender Is ColumnasToolStripMenuItem Then
            TaskLocationsOrder = Function(o) String.Format("{0}{1:00000}{2:00000}", o.LAN_CODE, o.RCP_COLUMN, o.RCP_HEIGHT)
        Else
            TaskLocationsOrder = Function(o) String.Format("{0}{1:00000}{2:00000}", o.LAN_CODE, o.RCP_HEIGHT, o.RCP_COLUMN)
        End If
        LoadTaskLocations()
    End Sub

    ''' <summary>
    ''' Activating happens without asking, while deleting asks first. The orders are reloaded either
    ''' way, even when the deletion is declined.
    ''' </summary>
    Private Sub ActivarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActivarToolStripMenuItem.Click, EliminarToolStripMenuItem.Click
        Try
            If ListViewSubTareasC1.SelectedItems.Count = 0 Then Exit Sub
            Dim TaskId = CLng(CType(ListViewSubTareasC1.SelectedItems(0), MyListViewItem).ValueItem)
            If sender Is ActivarToolStripMenuItem Then
                ServiceInventory.TinInventoryTasksSetState(TaskId, "AC", ctx.UserName)
            ElseIf MessageBox.Show(String.Format("¿Eliminar la orden {0}?", TaskId), "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ServiceInventory.TinInventoryTasksDelete(TaskId, ctx.UserName)
            End If
            LoadTasks()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The lines of every order (DataGridViewConteos) through the view filter and the search fields, and
    ''' the locations not yet counted (DataGridViewEtqPendientes).
    ''' </summary>
    Private Sub LoadResults()
        ' This re-reads every line of the inventory, applies ResultsFilter and then the search
        ' fields, and fills both grids and the status labels.
        TaskLines = ServiceInventory.TinInvTaskLinesGetList(Inventory.INVT_ID)
        ' An empty search text matches everything. Otherwise the match is a case-insensitive
        ' substring and a null value counts as empty, so " ab " matches "CAB-1".
        Dim Has = Function(Value As String, Text As String) Text.Trim = String.Empty OrElse (If(Value, "")).ToUpper.Contains(Text.Trim.ToUpper)
        ' The order, column and height fields must equal the text exactly, while aisle, side,
        ' labels and references match by substring.
        Dim Rows = TaskLines.Where(ResultsFilter).Where(Function(o) (TxtOTRS.Text.Trim = String.Empty OrElse o.ITL_TASK_ID.ToString = TxtOTRS.Text.Trim) AndAlso
                                                           Has(o.LAN_CODE, TxtFlRS.Text) AndAlso (TxtMdRS.Text.Trim = String.Empty OrElse o.RCP_COLUMN.ToString = TxtMdRS.Text.Trim) AndAlso
                                                           (TxtPisoRS.Text.Trim = String.Empty OrElse o.RCP_HEIGHT.ToString = TxtPisoRS.Text.Trim) AndAlso Has(o.RCP_PAIR_ODD, TxtPIRS.Text) AndAlso
                                                           Has(o.LPN_CODES, TxtPaletaRS.Text) AndAlso Has(o.SKUS, TxtRefRS.Text)).ToList()
        DataGridViewConteos.DataSource = Rows
        Dim Headers As New Dictionary(Of String, String) From {{"ITL_TASK_ID", "OT"}, {"INVT_TASK_COUNT", "Conteo"}, {"INVT_TASK_USER", "Usuario"}, {"INVT_TASK_STATE", "Estado OT"},
            {"RCP_CODE", "Ubicación"}, {"LAN_CODE", "Pasillo"}, {"RCP_COLUMN", "Columna"}, {"RCP_HEIGHT", "Altura"}, {"RCP_DEPTH", "Profundidad"}, {"RCP_PAIR_ODD", "P/I"},
            {"LPN_CODES", "Etiquetas"}, {"SKUS", "Referencias"}, {"ITL_QTY_SYSTEM", "Sistema"}, {"ITL_QTY_COUNTED", "Contado"}, {"ITL_DIFFERENCE", "Diferencia"},
            {"ITL_COUNTED_BY", "Contado por"}, {"ITL_COUNTED_ON", "Fecha conteo"}}
        ' Only the properties listed in Headers stay visible, and each gets its header. Any other
        ' bound property is hidden.
        For Each DCol As DataGridViewColumn In DataGridViewConteos.Columns
            DCol.Visible = Headers.ContainsKey(DCol.DataPropertyName)
            If DCol.Visible Then DCol.HeaderText = Headers(DCol.DataPropertyName)
        Next
        ' The pending grid shows the lines that have no count, reduced to their order, count
        ' number, location and labels.
        DataGridViewEtqPendientes.DataSource = TaskLines.Where(Function(o) Not o.ITL_QTY_COUNTED.HasValue).Select(Function(o) New With {o.ITL_TASK_ID, o.INVT_TASK_COUNT, o.RCP_CODE, o.LPN_CODES}).ToList()
        LblStatus.Text = String.Format("{0} de {1} líneas", Rows.Count, TaskLines.Count)
        ToolStripStatusLabel1.Text = String.Format("{0} pendientes", TaskLines.Where(Function(o) Not o.ITL_QTY_COUNTED.HasValue).Count())
    End Sub

    Private Sub TSButtonActualizarResultados_Click(sender As Object, e As EventArgs) Handles TSButtonActualizarResultados.Click, BtnFiltrarResultados.Click
        Try
            LoadResults()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TodosToolStripMenuItem.Click, TSMC2.Click, TSMC3.Click, TSMC4.Click, TSMC5.Click, ConteosNulosToolStripMenuItem.Click, OrdenesActivasToolStripMenuItem.Click, CmbUsuarioConteos.SelectedIndexChanged
        Dim Counts As New Dictionary(Of Object, Long) From {{TSMC2, 2}, {TSMC3, 3}, {TSMC4, 4}, {TSMC5, 5}}
        If Counts.ContainsKey(sender) Then
            Dim Count = Counts(sender)
            ' Count is a fresh local on each call, so the filter keeps the number that was chosen
            ' on this click.
            ResultsFilter = Function(o) o.INVT_TASK_COUNT = Count
        ElseIf sender Is ConteosNulosToolStripMenuItem Then
            ResultsFilter = Function(o) Not o.ITL_QTY_COUNTED.HasValue
        ElseIf sender Is OrdenesActivasToolStripMenuItem Then
            ResultsFilter = Function(o) o.INVT_TASK_STATE = "AC"
        ElseIf sender Is CmbUsuarioConteos Then
            ' The user name is captured at selection time; choosing another user builds a new
            ' filter.
            Dim UserName = CStr(CmbUsuarioConteos.SelectedItem)
            ResultsFilter = Function(o) o.INVT_TASK_USER = UserName
        Else
            ResultsFilter = Function(o) True
        End If
        ' The results are reloaded through the refresh handler, so a load error is shown in a
        ' message box.
        TSButtonActualizarResultados_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A recount of the last count made: the locations that differ or were not counted go to new orders.
    ''' </summary>
    Private Sub ToolStripGenerarReconteos_Click(sender As Object, e As EventArgs) Handles ToolStripGenerarReconteos.Click
        Try
            TaskLines = ServiceInventory.TinInvTaskLinesGetList(Inventory.INVT_ID)
            ' The last count is the highest count number among the lines, or 1 when there are
            ' none. Lines from counts 1 and 2 lead to asking for count 3 based on count 2.
            Dim LastCount = If(TaskLines.Count = 0, 1L, TaskLines.Max(Function(o) o.INVT_TASK_COUNT))
            If MessageBox.Show(String.Format("¿Generar el conteo {0} con las diferencias del conteo {1}?", LastCount + 1, LastCount), "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Dim Made = ServiceInventory.TinInventoryTasksRecount(Inventory.INVT_ID, LastCount, ctx.UserName)
            MessageBox.Show(String.Format("{0} órdenes de reconteo generadas", Made), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The spinner is clamped to its Maximum. Setting the spinner to a new value raises
            ' ValueChanged, and BtnRefrestOts_Click then also reloads the orders.
            TxtConteoS1.Value = Math.Min(TxtConteoS1.Maximum, LastCount + 1)
            LoadTasks()
            LoadResults()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each selected cell is mapped to the line bound to its row. Cells of the same row share one
    ''' bound object, so Distinct leaves one entry per row.
    ''' </summary>
    Private Function SelectedResults() As List(Of VIN_INVTASKLINES_VO1)
        Return DataGridViewConteos.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) CType(c.OwningRow.DataBoundItem, VIN_INVTASKLINES_VO1)).Distinct().ToList()
    End Function

    ''' <summary>
    ''' Each selected line gets either a new count or a cleared count, and the results are reloaded
    ''' only after the whole loop finishes.
    ''' </summary>
    Private Sub RegistrarConteoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarConteoToolStripMenuItem.Click, EliminarConteosToolStripMenuItem.Click
        Try
            For Each Line In SelectedResults()
                If sender Is EliminarConteosToolStripMenuItem Then
                    ' Passing Nothing as the count clears it, so the line shows up again among the
                    ' pending ones.
                    ServiceInventory.TinInvTaskLinesSetCount(Line.ITL_ID, Nothing, ctx.UserName)
                Else
                    ' The prompt starts with the existing count, or with the system quantity when
                    ' there is none. Cancel or a blank answer returns an empty text.
                    Dim Answer = InputBox(String.Format("Cantidad contada en {0} (OT {1})", Line.RCP_CODE, Line.ITL_TASK_ID), "Registrar Conteo", If(Line.ITL_QTY_COUNTED, Line.ITL_QTY_SYSTEM).ToString())
                    If Answer = String.Empty Then Continue For
                    ' A non-numeric answer makes CDec throw. The lines already saved stay saved,
                    ' the catch shows the message and the results are not reloaded.
                    ServiceInventory.TinInvTaskLinesSetCount(Line.ITL_ID, CDec(Answer), ctx.UserName)
                End If
            Next
            LoadResults()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub SeleccionarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeleccionarToolStripMenuItem.Click, QuitarSeleccionToolStripMenuItem.Click
        If sender Is SeleccionarToolStripMenuItem Then DataGridViewConteos.SelectAll() Else DataGridViewConteos.ClearSelection()
    End Sub

    ''' <summary>
    ''' This opens the orders tab on the order of the first selected result line, with that line's
    ''' count number set.
    ''' </summary>
    Private Sub VerTareasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerTareasToolStripMenuItem.Click
        Dim Line = SelectedResults().FirstOrDefault()
        If Line Is Nothing Then Exit Sub
        TabControlDetalle.SelectedTab = TabPage3
        ' The user selection is cleared so that LoadTasks lists the orders of every user and the
        ' target order is present.
        ListViewGruposC1.SelectedItems.Clear()
        TxtConteoS1.Value = Line.INVT_TASK_COUNT
        LoadTasks()
        For Each Item As MyListViewItem In ListViewSubTareasC1.Items
            ' Selecting the matching order raises SelectedIndexChanged while Loading is False, and
            ' that loads its locations.
            Item.Selected = CLng(Item.ValueItem) = Line.ITL_TASK_ID
        Next
    End Sub

    ''' <summary>
    ''' Prints the selected order's locations (Imprimir of the orders) or the results shown, as plain text
    ''' on the user's printer.
    ''' </summary>
    Private Sub ImprimirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirToolStripMenuItem.Click, ToolStripButton1.Click
        Try
            ' The printer is looked up by the depot's plant and the current user. With no printer
            ' found, nothing is printed.
            Dim Printer = ServiceInventory.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            If Printer Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim Text As New System.Text.StringBuilder()
            Text.AppendLine(Inventory.INVT_NAME)
            If sender Is ImprimirToolStripMenuItem Then
                ' Printing an order needs a selected order. The header text goes first and then
                ' each listed location with a blank line for the counted quantity.
                If ListViewSubTareasC1.SelectedItems.Count = 0 Then Exit Sub
                Text.AppendLine(ListViewSubTareasC1.SelectedItems(0).Text)
                For Each Item As ListViewItem In ListViewUbicacionesSt.Items
                    Text.AppendLine(Item.Text & "  ________")
                Next
            Else
                ' Only the rows currently shown in the results grid are printed, one tab-separated
                ' line per result.
                For Each Row As DataGridViewRow In DataGridViewConteos.Rows
                    Dim Line = CType(Row.DataBoundItem, VIN_INVTASKLINES_VO1)
                    Text.AppendLine(String.Join(vbTab, Line.ITL_TASK_ID, Line.INVT_TASK_COUNT, Line.RCP_CODE, Line.ITL_QTY_SYSTEM, Line.ITL_QTY_COUNTED, Line.ITL_DIFFERENCE))
                Next
            End If
            ' The tick count makes each file name unique within the current directory.
            Dim FileName As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory, "tmpinvfile" & Now.Ticks & ".txt")
            IO.File.WriteAllText(FileName, Text.ToString())
            ' SendFileToPrinter either returns True or throws with the spooler's message, and the
            ' catch below shows that message.
            SWInventory.RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, FileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
