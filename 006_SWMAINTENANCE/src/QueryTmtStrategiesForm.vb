' Queries maintenance strategies for the owner and depot held in the security context and lets the
' user create, edit or delete them. On load the form shows the owner and depot, blocks searching,
' and starts a background worker that fetches the task-type and state lists. The worker's
' completion handler binds those lists to the two filter combos, gives the grid an empty typed
' source so its columns exist, styles the grid and re-enables searching. Search sends the combo
' values to the service and rebinds the grid. The New, Open and Delete actions each run Search
' again afterwards so the grid and row count stay current.
Imports FensaLia
Imports SW_MTCE_OBJECTS.DTO
Imports SW_MTCE_OBJECTS.VO
Imports PrivaTo

Public Class QueryTmtStrategiesForm
    Inherits Form
#Region "DECLARATIONS"
    ''' <summary>
    ''' Supplies the owner and depot IDs for the filter and the user name recorded on delete.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim ServiceMaintenance As IService = New Service
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled by the worker thread and read only in the completion handler, so they stay Nothing
    ''' until a fetch succeeds.
    ''' </summary>
    Private TaskTypes As List(Of TMT_TASK_TYPES)
    Private StateTypes As List(Of ComboItemDto)

#End Region

#Region "CONSTRUCTORS"
    ''' <summary>
    ''' Only the reference is kept in the field. SetResources must run after InitializeComponent
    ''' because it writes to the designer's controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub
#End Region

#Region "Background processing"
    ''' <summary>
    ''' A call while the worker is still running is silently ignored instead of raising the
    ''' exception RunWorkerAsync throws when busy.
    ''' </summary>
    Public Sub StartWorker1()
        If Me.BackgroundWorker1.IsBusy Then
        Else
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it only fills the two lists and touches no controls. An error
    ''' here is passed on to the completion handler, and the lists stay as they were.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'fetch data for cmb
        Try
            TaskTypes = ServiceMaintenance.TmtTaskTypesGetByCList()
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. On a fetch error it returns early, but the Finally block still
    ''' re-enables Search and restores the cursor, leaving the combos unbound.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
                Return
            End If
            'fill CmbTaskType
            CmbTaskType.DataSource = TaskTypes.ToArray()
            CmbTaskType.DisplayMember = "TTT_NAME"
            CmbTaskType.ValueMember = "TTT_ID"
            ' Preselects the first entry. An empty list makes this assignment throw, and the
            ' exception is rethrown after the Finally block runs.
            CmbTaskType.SelectedIndex = 0

            'fill CmbState
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            ' An empty list of the strategy type makes the grid generate its columns from that
            ' type's properties. Without it, ApplyCustomStyleDG1 would find no columns to hide or
            ' show.
            DataGridView1.DataSource = New List(Of VMT_STRATEGIES_VO1)

            'APPLY CUSTOM STYLE TO DGV1
            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            CmbTaskType.Focus()
        End Try
    End Sub
#End Region

#Region "UTILITY METHODS"

    Private Sub SetResources()
        Name = Util.GetResxMessage("TmtStrategiesNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtStrategiesTitleQueryLbl")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblOwner.Text = Util.GetResxMessage("TmtOwnerNameLbl")
        LblDepot.Text = Util.GetResxMessage("TmtDepotNameLbl")
        LblTaskType.Text = Util.GetResxMessage("TmtTaskTypeNameLbl")
        LblState.Text = Util.GetResxMessage("TmtStrategiesStateLbl")
        TlsView.Text = Util.GetResxMessage("AppViewTls")
        TlsOpen.Text = Util.GetResxMessage("AppOpenTls")
        TlsNew.Text = Util.GetResxMessage("AppNewTls")
        TlsDelete.Text = Util.GetResxMessage("AppDeleteTls")
        LblPathMenu.Text = Util.GetResxMessage("TmtStrategiesPathMenuLbl")
    End Sub

    ''' <summary>
    ''' Open and Delete start disabled because both read the first selected grid row, and the grid
    ''' has no rows until a search returns some.
    ''' </summary>
    Private Sub LoadValuesForm()
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        LblDepotValue.Text = ctx.Depot.DPT_NAME
        TlsOpen.Enabled = False
        TlsDelete.Enabled = False
    End Sub


    ''' <summary>
    ''' Disables Search and shows the wait cursor before starting the worker. The worker's
    ''' completion handler reverses both.
    ''' </summary>
    Private Sub QueryTmtCountriesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            LoadValuesForm()
            'execute task type list
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    Private Sub ApplyCustomStyleDG1()
        'hide columns
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        'show columns for view
        Util.ApplyCustomStyleDColumn(DataGridView1, NameOf(VMT_STRATEGIES_VO1.STR_NAME), Util.GetResxMessage("TmtStrategiesNameLbl"), 200, 1, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, NameOf(VMT_STRATEGIES_VO1.STR_DESCRIPTION), Util.GetResxMessage("TmtStrategiesDescriptionLbl"), 220, 2, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, NameOf(VMT_STRATEGIES_VO1.TTT_NAME), Util.GetResxMessage("TmtTaskTypeNameLbl"), 120, 3, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, NameOf(VMT_STRATEGIES_VO1.STR_STATE), Util.GetResxMessage("TmtStrategiesStateLbl"), 90, 4, True, Nothing, False, False)

    End Sub

    ''' <summary>
    ''' Filters on the context's owner and depot plus the selected task type cast to Long and the
    ''' selected state cast to String. Errors are shown here, so callers normally see no exception.
    ''' </summary>
    Private Sub Search()
        Try
            BtnSearch.Enabled = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'call service method-- 
            DataGridView1.DataSource = ServiceMaintenance.TmtStrategiesGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                                                   CType(CmbTaskType.SelectedValue, Long),
                                                                                   CType(CmbState.SelectedValue, String))

            ' Appends the grid's row count to the resource label. For example, three returned rows
            ' give the label text followed by "3".
            TlsDgvCount.Text = Util.GetResxMessage("AppRowCountLbl") + CStr(DataGridView1.RowCount)
            ' Open and Delete are enabled only when rows exist, since both use SelectedRows(0).
            If DataGridView1.Rows.Count > 0 Then
                TlsOpen.Enabled = True
                TlsDelete.Enabled = True
                DataGridView1.Focus()
            Else
                TlsOpen.Enabled = False
                TlsDelete.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub TlsNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TlsNew.Click
        Try
            ' Passes Nothing as the item in create mode. Only an OK result re-runs the query, so
            ' cancelling leaves the grid as it was.
            Dim form = New CreateEditTmtStrategiesForm_01(ctx, Util.ActionForm.CREATE, Nothing)
            If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                Search()
            End If
            form.Dispose()
        Catch ex As Exception
            Debug.WriteLine("" + ex.Message)
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Has no Try block, so an exception from the edit dialog propagates. Only the first selected
    ''' row is edited; FullRowSelect makes any selection cover whole rows.
    ''' </summary>
    Private Sub TlsOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TlsOpen.Click

        If DataGridView1.SelectedRows.Count > 0 Then
            Dim theTmtStrategies = CType(DataGridView1.SelectedRows(0).DataBoundItem, VMT_STRATEGIES_VO1)
            Dim form = New CreateEditTmtStrategiesForm_01(ctx, Util.ActionForm.EDIT, theTmtStrategies)
            If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                Search()
            End If
            form.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor is set before the confirmation box and restored in Finally, whichever way
    ''' the dialog is answered.
    ''' </summary>
    Private Sub TlsDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TlsDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            'call service method-- 
            If DataGridView1.SelectedRows.Count > 0 Then
                If MessageBox.Show(Util.GetResxMessage("TmtStrategiesMsgBoxConfirmDeletedAlert"),
                                   Util.GetResxMessage("TmtStrategiesMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Dim theTmtStrategies = CType(DataGridView1.SelectedRows(0).DataBoundItem, VMT_STRATEGIES_VO1)
                    ' Deletes by STR_ID with the context user name, then re-queries so the row
                    ' count and toolbar state match the new result.
                    ServiceMaintenance.TmtStrategiesDelete(theTmtStrategies.STR_ID, ctx.UserName)
                    Search()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Search catches and displays its own errors, so this empty Catch only absorbs anything thrown
    ''' outside that handling.
    ''' </summary>
    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSearch.Click
        Try
            Search()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
