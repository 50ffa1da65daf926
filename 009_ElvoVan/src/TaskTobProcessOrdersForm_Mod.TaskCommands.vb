' Drives the form that lists the picking tasks of one process order and lets the user act on them.
' Search is the single reload path: it fetches one page of tasks for ProcessId from
' ServiceOutbound using the grid's paging and sort settings, binds the page and refreshes the
' count labels. Every action here that changes data calls Search afterward, so the grid reflects
' what the service now holds. Opening the grid's context menu rebuilds the split, merge, re-pick
' and user-assignment entries from the current selection and the shared orden field. The user and
' state handlers reread the selected row into orden before calling the service, and most captions
' and messages come from the resource set in My.Resources.langFile.
Imports TorreVo
Imports TorreVo.CCLUtilidades
Partial Public Class TaskTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Loads each caption from the resource set, which the Using block disposes after the lookups.
    ''' TlsMergeTasks receives the raw format string here; the context menu later fills its
    ''' placeholder with the number of selected rows.
    ''' </summary>
    Private Sub SetResources()
        Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = langRes.GetString("OrderPickingLbl")
            LblTitle.Text = langRes.GetString("OrderPickingTitleQueryLbl")
            BtnSave.Text = langRes.GetString("AppSaveBtn")
            DgvPickingTasks.CCLBotonAgregar.Text = langRes.GetString("AppOpenTls")
            BtnClose.Text = langRes.GetString("AppCloseBtn")
            LblProcessId.Text = langRes.GetString("TobProcessOrdersIdLbl")
            LblDescription.Text = langRes.GetString("OrderPickingDescriptionLbl")
            LblLines.Text = langRes.GetString("TobProcessOrdersQuantityLbl")
            LblTotalTask.Text = langRes.GetString("TobProcessOrdersTotalTaskLbl")
            TabPicking.Text = langRes.GetString("OrderPickingPickingOrdersTitleTls")
            TlsRefresh.Text = langRes.GetString("OrderPickingRefreshTls")
            TlsCreateRePickTask.Text = langRes.GetString("OrderPickingCreateRePickTaskTls")
            DgvPickingTasks.CCLBotonEditar.Text = langRes.GetString("TlsTerminal")
            UserToolStripMenuItem.Text = langRes.GetString("TscUsersNameLbl")
            TlsAssingUsers.Text = langRes.GetString("TmtAssingUserLbl")
            TlsSplitTasks.Text = langRes.GetString("TinSplitTasksLbl")
            TlsMergeTasks.Text = langRes.GetString("TinMergeTasksLbl")
            TlsTaskPriority.Text = langRes.GetString("TmtTasksPriorityLbl")
            TlsIncrement.Text = langRes.GetString("TmtTasksPriorityIncrementLbl")
            TlsDecrement.Text = langRes.GetString("TmtTasksPriorityDecrementLbl")
            ENABLETASKToolStripMenuItem.Text = langRes.GetString("TmtTasksEnabledLbl")
            COMPLETETASKToolStripMenuItem.Text = langRes.GetString("TmtTasksCompleteLbl")
            CANCELTASKToolStripMenuItem.Text = langRes.GetString("TmtTasksCancelLbl")
            TlsPrintLabel.Text = langRes.GetString("TmtTasksPrintLabel")
            LblPathMenu.Text = langRes.GetString("OrderPickingPathMenuLbl")
        End Using
    End Sub


    Private Sub ApplyCustomStyleDgvPallet()
    End Sub

    ''' <summary>
    ''' Reloads the grid with one page of tasks. Initialize goes to CCLPaginacionRegistroInicial,
    ''' which chooses the starting row; every caller in this file passes False. The tab title, the
    ''' status count and the total label all show the grid's estimated total row count, not the size
    ''' of the fetched page. For example, with 25 rows per page and 120 estimated rows, the tab
    ''' reads its title followed by (120).
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            Cursor.Current = Cursors.WaitCursor
            oPickingTasks = ServiceOutbound.TobPickingTasksVo3GetList(ProcessId, DgvPickingTasks.CCLPaginacionRegistroInicial(Initialize), DgvPickingTasks.CCLPaginacionCantidadRegistros, DgvPickingTasks.CCLOrdenamiento())
            DgvPickingTasks.DataSource(oPickingTasks, oPickingTasks.Count)
            ApplyCustomStyleDgvPallet()
            Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
                TabPicking.Text = langRes.GetString("OrderPickingPickingOrdersTitleTls") & " (" & DgvPickingTasks.CantidadTotalFilasEstimadas.ToString & ")"
                TlsPickingOrdersCount.Text = String.Format(langRes.GetString("AppDgvRowCount"), DgvPickingTasks.CantidadTotalFilasEstimadas)
                LblTotalTaskValue.Text = DgvPickingTasks.CantidadTotalFilasEstimadas
            End Using
            ' Brings the first tab forward after each reload, the same as SelectedTab.
            TabControl1.SelectedIndex = 0
        Catch ex As Exception
            ' On failure the grid keeps its previous contents and the error is shown. The Finally
            ' restores the cursor in either case.
            ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs)
    End Sub



    ''' <summary>
    ''' Asks for confirmation, then creates the order picking for the current outbound order under
    ''' the logged-in user name. It reloads the task list before announcing success. Answering No
    ''' leaves everything unchanged.
    ''' </summary>
    Private Sub TlsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
                If Windows.Forms.MessageBox.Show(langRes.GetString("OrderPickingMsgBoxConfirmCreateProcessAlert"), langRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then


                    'Inicia procesamiento del despacho.
                    Cursor = Cursors.WaitCursor
                    ServiceOutbound.CreateOrderPicking(OutboundOrderVo1.OBO_ID, ctx.UserName)
                    Search(False)
                    Cursor = Cursors.Default

                    'Muestra el mensaje finalizo procesamiento  
                    Windows.Forms.MessageBox.Show(langRes.GetString("OrderPickingOrderProcessCreate"), langRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            ' Errors are shown to the user. The list is not reloaded and no completion
            ' message is shown.
            Cursor = Cursors.Default
            ShowError(ex)
        Finally
            ' The cursor is reset in both the Catch and the Finally, so it returns to the default
            ' whether the service call succeeds or throws.
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same confirm-then-call pattern as TlsNew_Click but deletes the order picking.
    ''' Unlike creation, a failure here also triggers a reload, so the grid is refreshed from the
    ''' service after the error message.
    ''' </summary>
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs)
        Try
            Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
                If Windows.Forms.MessageBox.Show(langRes.GetString("OrderPickingMsgBoxConfirmDeleteProcessAlert"), langRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then


                    'Inicia procesamiento del despacho.
                    Cursor = Cursors.WaitCursor
                    ServiceOutbound.DeleteOrderPicking(OutboundOrderVo1.OBO_ID, ctx.UserName)
                    Search(False)
                    Cursor = Cursors.Default

                    'Muestra el mensaje finalizo procesamiento  
                    Windows.Forms.MessageBox.Show(langRes.GetString("OrderPickingOrderProcessDeleted"), langRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowError(ex)
            Search(False)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub TlsRefresh_Click(sender As Object, e As EventArgs) Handles TlsRefresh.Click
        Search(False)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub TlsPrintOpk_Click(sender As Object, e As EventArgs)

    End Sub


#Region "Task Change Priority"

#Region "ContextMenu"


    ''' <summary>
    ''' Prepares the context menu each time it opens. With no selected row in the task grid the menu
    ''' is cancelled and never shown. Exit Sub inside the Try still runs the Finally, so the wait
    ''' cursor is cleared. The priority entry shows the current row's priority, e.g. the label
    ''' followed by (5) for priority 5.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Try
            'Obtiene referencia al menu contextual
            Dim cms As ContextMenuStrip = CType(sender, ContextMenuStrip)
            'Obtiene el objeto dataGridView que llamo al menu contextual 
            Dim dgv As DataGridView = CType(cms.SourceControl, DataGridView)
            Cursor = Cursors.WaitCursor
            'Revisa si existe un objeto seleccionado
            Select Case dgv.Name
                Case DgvPickingTasks.CCLDataGridView.Name
                    If DgvPickingTasks.CCLDataGridView.SelectedRows.Count = 0 Then
                        e.Cancel = True
                        Exit Sub
                    End If

                    Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
                        TlsTaskPriority.Text = langRes.GetString("TmtTasksPriorityLbl") & " (" & DgvPickingTasks.FilaActual("TSK_PRIORITY").ToString & ")"
                    End Using

            End Select

            ' Split and merge start hidden and at most one of them is shown again below, so
            ' visibility from a previous opening is not carried over.
            TlsSplitTasks.Visible = False
            TlsMergeTasks.Visible = False


            'Ocultar Menus
            Using langRes As New Resources.ResXResourceSet(My.Resources.langFile)
                ' Applies only when the shared orden holds a picking task row: more than one
                ' selected row offers merge, with the count filled into the label, and a single
                ' row offers split. Any other orden type hides re-pick and leaves split and merge
                ' hidden.
                If TypeOf (orden) Is VOB_PICKING_TASKS_VO3 Then
                    TlsCreateRePickTask.Visible = True
                    If DgvPickingTasks.CCLDataGridView.SelectedRows.Count > 1 Then
                        TlsMergeTasks.Visible = True
                        TlsMergeTasks.Text = String.Format(langRes.GetString("TinMergeTasksLbl"), DgvPickingTasks.CCLDataGridView.SelectedRows.Count)
                    Else
                        TlsSplitTasks.Visible = True
                    End If
                Else
                    TlsCreateRePickTask.Visible = False
                End If
            End Using


            ' Rebuilds the user submenu on every opening so the check marks follow the current
            ' row.
            InitializeUserTask(orden)

        Catch ex As Exception
            ' Failures while building the menu are only written to debug output, and the menu
            ' still opens with whatever was set before the error.
            Debug.WriteLine(ex.Message)
        Finally
            'Muestra el cursor predeterminado
            Cursor = Cursors.Default
        End Try


    End Sub


    ''' <summary>
    ''' Rebuilds the user-assignment entries from the users returned for the owner, depot and task
    ''' type in ctx. Both submenus are cleared first, so repeated openings do not pile up entries.
    ''' Each entry reads name, task count and total in brackets; a user with 3 of 10 tasks shows as
    ''' the name followed by 3 [10].
    ''' </summary>
    Private Sub InitializeUserTask(ByVal orden As Object)
        UserToolStripMenuItem.DropDownItems.Clear()
        CType(DgvPickingTasks.CCLMenu.Items("TlsAssingUsers"), ToolStripMenuItem).DropDownItems.Clear()
        Dim TypeTaskUser As String = ""
        ' Picking uses TypeTaskDoIt as the task type, and any other selection asks for PC-type
        ' users.
        If TipoTareaSeleccionada = TipoTarea.Picking Then
            TypeTaskUser = TypeTaskDoIt
        Else
            TypeTaskUser = Util.TaskTypes.PC.ToString
        End If


        'Menu Usuario
        If TipoTareaSeleccionada = TipoTarea.Picking Then
            ' For picking, entries go through the grid's own menu helper under TlsAssingUsers. The
            ' item name carries both the user name and the id, separated by an asterisk. The last
            ' argument is True only for the user whose name matches the current row's USR_NAME.
            For Each itemUser As VSC_USERS_TASKS_VO1 In ServiceOutbound.VscUsersTaskVo1GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TypeTaskUser)
                If RowTask("USR_NAME") = itemUser.USR_NAME Then
                    DgvPickingTasks.AgregarItemMenu("TlsAssingUsers", "UNameToolStripMenuItem_" & itemUser.USR_NAME & "*" & itemUser.USR_ID, itemUser.USR_NAME & " " & itemUser.QTY_TASKS & " [" & itemUser.TOTAL_QTY_TASKS & "]", Nothing, True)
                Else
                    DgvPickingTasks.AgregarItemMenu("TlsAssingUsers", "UNameToolStripMenuItem_" & itemUser.USR_NAME & "*" & itemUser.USR_ID, itemUser.USR_NAME & " " & itemUser.QTY_TASKS & " [" & itemUser.TOTAL_QTY_TASKS & "]", Nothing, False)
                End If

            Next
        Else
            ' Otherwise plain menu items are created with the user id in Tag, which
            ' ToolStripMenuItemUName_Click sends to the service. The item whose name matches
            ' orden.USR_NAME is checked.
            For Each itemUser As VSC_USERS_TASKS_VO1 In ServiceOutbound.VscUsersTaskVo1GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TypeTaskUser)
                Dim Item As New ToolStripMenuItem
                Item.Name = "UNameToolStripMenuItem" & itemUser.USR_NAME
                Item.Size = New System.Drawing.Size(167, 22)
                Item.Text = itemUser.USR_NAME & " " & itemUser.QTY_TASKS & " [" & itemUser.TOTAL_QTY_TASKS & "]"
                Item.Tag = itemUser.USR_ID
                ' orden is typed Object here, so USR_NAME is resolved at run time and throws if
                ' the object has no such member.
                If orden.USR_NAME = itemUser.USR_NAME Then
                    Item.Checked = True
                End If
                UserToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Item})
                AddHandler Item.Click, AddressOf ToolStripMenuItemUName_Click
            Next
        End If
    End Sub

    ''' <summary>
    ''' Toggles the assignment of the clicked user on the first selected task. A checked entry means
    ''' that user is assigned, so clicking it clears the user by passing Nothing. Clicking an
    ''' unchecked entry assigns the id held in Tag, and the grid is then reloaded.
    ''' </summary>
    Private Sub ToolStripMenuItemUName_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            'Obtiene valor del registro seleccionado
            Dim IsSelectUser As Boolean = False
            Dim TaskId As Long
            If TypeOf (orden) Is VOB_PICKING_TASKS_VO3 Then
                If DgvPickingTasks.CCLDataGridView.SelectedRows.Count = 0 Then
                    Exit Sub
                End If
                ' Replaces orden with the selected row's bound object, so later handlers work on
                ' the same task.
                orden = DgvPickingTasks.CCLDataGridView.Rows(DgvPickingTasks.CCLDataGridView.SelectedRows(0).Index).DataBoundItem
                IsSelectUser = Not CType(orden, VOB_PICKING_TASKS_VO3).TSK_USER_ID Is Nothing
                TaskId = CType(orden, VOB_PICKING_TASKS_VO3).TSK_ID
            Else
                Exit Sub
            End If


            ' A task that already has a user may be reassigned only while its state is PE, AC or
            ' PS. For example, a task in CP with a user gets the warning and no service call is
            ' made.
            If IsSelectUser Then
                If Not (orden.TSK_STATE = "PE" Or orden.TSK_STATE = "AC" Or orden.TSK_STATE = "PS") Then
                    System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TasksMsgBoxWarning3Alert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

            If item.Checked Then
                ServiceOutbound.TmtTasksUpdateUser(TaskId, Nothing, ctx.UserName)
                item.Checked = False
            Else
                ServiceOutbound.TmtTasksUpdateUser(TaskId, item.Tag, ctx.UserName)
                item.Checked = True
            End If

            Search(False)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try


    End Sub


    ''' <summary>
    ''' Brings the first tab forward; Search does the same after each reload.
    ''' </summary>
    Private Sub SelectedTab()
        TabControl1.SelectedIndex = 0
    End Sub

#End Region


    ''' <summary>
    ''' Moves the first selected task to State after checking its current state against the target.
    ''' Targets other than AC, PE, CA, PS and CP match no Case, so nothing happens for them.
    ''' </summary>
    Private Sub UpdateTaskState(ByVal sender As Object, ByVal State As String)

        Try
            If TypeOf (orden) Is VOB_PICKING_TASKS_VO3 Then
                If DgvPickingTasks.CCLDataGridView.SelectedRows.Count = 0 Then
                    Exit Sub
                End If
                orden = DgvPickingTasks.CCLDataGridView.Rows(DgvPickingTasks.CCLDataGridView.SelectedRows(0).Index).DataBoundItem
            Else
                Exit Sub
            End If

            ' AC requires an assigned user; PE and CA are refused from PR or CP; PS is refused
            ' from CA; CP is refused from PE, WP or CA. For example, a task in PR asked to go to
            ' CA shows the warning and stays unchanged. Each accepted change is followed by a
            ' reload.
            Select Case State
                Case "AC"
                    ' In VB string comparison an empty USR_NAME also equals Nothing, so a blank
                    ' user name is treated as unassigned.
                    If orden.USR_NAME = Nothing Then
                        System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TasksMsgBoxWarning1Alert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    ServiceOutbound.TmtTasksUpdateState(orden.TSK_ID, State, ctx.UserName)
                    Search(False)
                Case "PE", "CA"
                    If orden.TSK_STATE = "PR" Or orden.TSK_STATE = "CP" Then
                        System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TasksMsgBoxWarning2Alert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    ServiceOutbound.TmtTasksUpdateState(orden.TSK_ID, State, ctx.UserName)
                    Search(False)
                Case "PS"
                    If orden.TSK_STATE = "CA" Then
                        System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TasksMsgBoxWarning2Alert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    ServiceOutbound.TmtTasksUpdateState(orden.TSK_ID, State, ctx.UserName)
                    Search(False)
                Case "CP"
                    If orden.TSK_STATE = "PE" Or orden.TSK_STATE = "WP" Or orden.TSK_STATE = "CA" Then
                        System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TasksMsgBoxWarning2Alert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    ServiceOutbound.TmtTasksUpdateState(orden.TSK_ID, State, ctx.UserName)
                    Search(False)
            End Select
        Catch ex As Exception
            ' Service errors are shown with their message and the grid is not reloaded.
            System.Windows.Forms.MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a task object carrying only id, priority, owner and depot for the current row. It
    ''' returns Nothing when the selected task type is not picking or no row is selected. Id and
    ''' priority come from RowTask, while owner and depot come from ctx.
    ''' </summary>
    Private Function GetTasks(sender As Object) As TMT_TASKS
        Dim Tasks As TMT_TASKS = Nothing
        If TipoTareaSeleccionada = TipoTarea.Picking Then
            If DgvPickingTasks.CCLDataGridView.SelectedRows.Count = 0 Then
                Return Nothing
            End If
            Tasks = New TMT_TASKS
            Tasks.TSK_ID = RowTask("TSK_ID")
            Tasks.TSK_PRIORITY = RowTask("TSK_PRIORITY")
            Tasks.TSK_OWNER_ID = ctx.Owner.OWN_ID
            Tasks.TSK_DEPOT_ID = ctx.Depot.DPT_ID
        Else
            Return Nothing
        End If

        GetTasks = Tasks
    End Function
#End Region
End Class
