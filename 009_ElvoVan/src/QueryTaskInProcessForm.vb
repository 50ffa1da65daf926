' Shows the picking tasks of one process order in a read-only grid and opens a selected task in a
' detail dialog. The process id comes from the constructor or, when it is 0, from a search dialog
' shown during Load. Load then starts the background worker, whose completion handler on the UI
' thread binds an empty list, styles the grid and runs Search to bind the real task list. TlsOpen
' opens the first selected task and, when that dialog returns OK, runs Search again.
Imports FensaLia
Imports DataGridViewPercentageColumn
Imports System.ComponentModel

Public Class QueryTaskInProcessForm


#Region "Properties"

    Private ctx As SecurityContext
    Private Context As ContextOutbound
    ''' <summary>
    ''' Each form instance creates its own service object and uses it for both the list query and
    ''' the detail query.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' A value of 0 means no process was given, and Load then asks the user to pick one.
    ''' </summary>
    Private ProcessId As Long

#End Region

#Region "Constructors"

    Public Sub New(ByRef _ctx As SecurityContext, ProcessId As Long)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx
        ' This runs after InitializeComponent because it writes to the labels and tool items that
        ' InitializeComponent creates.
        SetResources()
        Me.ProcessId = ProcessId

    End Sub

    ''' <summary>
    ''' Opened from the menu, with no process: Load asks for the process, as MainForm's cartonization does.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        Me.New(_ctx, 0)
    End Sub

#End Region

#Region "Background Workers"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second start while busy is
        ' ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This methos executes on a new thread.

        Catch exc As Exception
            ' Nothing for catching exceptions.
        End Try
    End Sub

    ''' <summary>
    ''' This runs on the UI thread, so it can touch the grid and the cursor directly.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This method is called when the BackgroundWorker1.DoWork method has been completed.
        Try
            ' Binding an empty list of VOB_PICKING_TASKS_VO1 lets the grid build its columns from
            ' that type before ApplyCustomStyleDG1 looks them up by name.
            DataGridView1.DataSource = New List(Of VOB_PICKING_TASKS_VO1)

            ApplyCustomStyleDG1()

            Search()
        Catch exc As Exception
            Debug.WriteLine(exc.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "init"

    Private Sub SetResources()

        Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)

            Name = langFile.GetString("TobProcessOrdersNameFrm")
            LblTitle.Text = langFile.GetString("QueryTaskInProcessTitleQueryLbl")
            LblProcessId.Text = langFile.GetString("TobProcessOrdersIdLbl")
            LblTaskTypes.Text = langFile.GetString("QueryTaskInProcessTaskTypeLbl")
            TlsView.Text = langFile.GetString("AppViewTls")
            TlsOpen.Text = langFile.GetString("AppOpenTls")

            LblPathMenu.Text = langFile.GetString("TobProcessOrdersPathMenuLbl")

        End Using

    End Sub

    Private Sub LoadValuesForm()
        TlsOpen.Enabled = False
    End Sub

    ''' <summary>
    ''' Every column is hidden first, so only the five named by Util and the added progress column
    ''' are shown.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        ' Hide all columns.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)

            Util.ApplyCustomStyleDColumn(DataGridView1, "TPK_ID", langFile.GetString("QueryTaskInProcessTaskIdLbl"), 70, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPL_QTY", langFile.GetString("QueryTaskInProcessQtyLbl"), 90, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPL_QTY_SELECTED", langFile.GetString("QueryTaskInProcessQtySelectedLbl"), 110, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_CODE", langFile.GetString("QueryTaskInProcessCodeLbl"), 90, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "USR_NAME", langFile.GetString("QueryTaskInProcessUserNameLbl"), 90, 6, True, Nothing)

            ' The percentage column is added by hand and takes TPL_TASK_PROGRESS through
            ' DataPropertyName; DisplayIndex 4 places it between TPL_QTY_SELECTED (3) and TTT_CODE
            ' (5).
            Dim ColumnPercent1 As New DataGridViewPercentageColumn.DataGridViewPercentageColumn()
            ColumnPercent1.Name = "TPL_TASK_PROGRESS"
            ColumnPercent1.HeaderText = langFile.GetString("QueryTaskInProcessProgressLbl")
            ColumnPercent1.DataPropertyName = "TPL_TASK_PROGRESS"
            ColumnPercent1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ColumnPercent1.Width = 80
            ColumnPercent1.DisplayIndex = 4
            DataGridView1.Columns.Add(ColumnPercent1)

        End Using

    End Sub

#End Region

#Region "Search"

    Private Sub Search()

        Try
            Cursor = Cursors.WaitCursor
            ' A failed query leaves the previous DataSource in place and shows the error, and the
            ' Finally block restores the cursor in both cases.
            DataGridView1.DataSource = ServiceOutbound.VobPickingTaskVo1GetCListByProcessId(ProcessId)
        Catch exc As Exception
            TorreVo.CCLUtilidades.ShowError(exc)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Events"

    Private Sub DgvOptions()

        If DataGridView1.SelectedRows.Count = 1 Then
            Dim even As VOB_PICKING_TASKS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
        ElseIf DataGridView1.SelectedRows.Count > 1 Then
            TlsOpen.Enabled = False

            Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The text is the selected count, then the resource message, then the total row
                ' count, so 3 of 10 selected rows gives "3", the message, then "10".
                TlsDgvCount.Text = CStr(DataGridView1.SelectedRows.Count) + langFile.GetString("TobOutboundOrdersMsg1Alert") + CStr(DataGridView1.Rows.Count)
            End Using

        End If

    End Sub

    Private Sub QueryTaskInProcessForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When the dialog returns nothing or an empty selection, the form closes itself.
            If ProcessId = 0 Then
                Dim Chosen = New FindTobProcessOrdersForm_Mod(ctx).ShowDialog()
                If Chosen Is Nothing OrElse Chosen.Count = 0 Then
                    ' The close is queued with BeginInvoke so that it runs after the Load handler
                    ' has returned.
                    BeginInvoke(New MethodInvoker(AddressOf Close))
                    Exit Sub
                End If
                ' If the user picked more than one process order, only the first one is used.
                ProcessId = Chosen(0).OPL_PROCESSORDER_ID
            End If
            LblProcessIdValue.Text = CStr(ProcessId)
            StartWorker1()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click

        If DataGridView1.SelectedRows.Count > 0 Then
            Dim oVobPickingTaskVo1 As VOB_PICKING_TASKS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            ' The detail dialog gets a separate record that is fetched again by TPK_ID, not the
            ' grid row.
            Dim frm As TaskInProcessForm = New TaskInProcessForm(ctx, ServiceOutbound.VobPickingTasksVo3(oVobPickingTaskVo1.TPK_ID))

            ' Search runs again only on OK, so the grid shows any change made in the dialog.
            If frm.ShowDialog() = DialogResult.OK Then
                Search()
            End If

        End If

    End Sub

#End Region

End Class
