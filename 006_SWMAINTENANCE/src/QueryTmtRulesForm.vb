' Lists the rules for the security context's owner and depot, filtered by name and state, sorted
' by one clicked column and paged. On load, the owner and depot names are shown and the row
' actions are disabled. A background worker then fetches the state types; its completion handler
' binds the state combo and an empty grid, and re-enables searching. Search builds a sort string
' from the selected column's glyph, fetches one page and a total count from Service, highlights
' cells and updates the navigator. The navigator and Search share CurrentIndex, Range and
' EstimatedRowCount, and create, edit, delete and clone all end by calling Search again.
Imports SW_MTCE_OBJECTS
Imports PrivaTo
Imports FensaLia
Public Class QueryTmtRulesForm
    ''' <summary>
    ''' Supplies the owner and depot IDs passed to every query, and the user name passed to delete
    ''' and clone.
    ''' </summary>
    Private ctx As SecurityContext
    Dim Service As New Service
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on DoWork and RunWorkerCompleted attach to
    ''' it.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException on a busy worker, so a second call made
        ' while loading is ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub


    ''' <summary>
    ''' Runs off the UI thread, so it only fetches data. Controls are touched in RunWorkerCompleted.
    ''' A failure here reaches RunWorkerCompleted as e.Error, which shows it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = Service.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' If DoWork failed, StateTypes is still Nothing and ToArray throws; setting
            ' SelectedIndex to 0 also throws if the list is empty. Both cases land in the Catch
            ' below.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            ' Binding an empty list of the row type makes the grid create its columns, so
            ' ApplyCustomStyleDG1 and Search can find columns by name and index before any rows
            ' exist.
            DataGridView1.DataSource = New List(Of VMT_RULES_VO1)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            ' e.Error is preferred over ex, so a worker failure is reported with its own message
            ' rather than the NullReferenceException it causes above.
            MessageBox.Show(GetInnerExceptionMessage(If(e.Error, ex)), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs even on failure, so the form never stays locked after loading.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default

            TxtName.Focus()
        End Try
    End Sub
    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
        ' With EstimatedRowCount at -1 the range label stays empty, Previous and Next start
        ' disabled, and Refresh starts enabled because -1 is not 0.
        InitializeNavigator()

    End Sub

    Private Sub SetResources()
        Me.Text = GetResxMessage("TmtRulesNameFrm")

        LblTitle.Text = GetResxMessage("TmtRulesTitleQueryLbl")

        BtnSearch.Text = GetResxMessage("AppSearchBtn")

        LblOwner.Text = GetResxMessage("TmtOwnerNameLbl")
        LblDepot.Text = GetResxMessage("TmtDepotNameLbl")
        LblName.Text = GetResxMessage("TmtRulesDescriptionLbl")
        LblState.Text = GetResxMessage("TmtRulesStateLbl")

        TlsView.Text = GetResxMessage("AppViewTls")
        TlsOpen.Text = GetResxMessage("AppOpenTls")
        TlsNew.Text = GetResxMessage("AppNewTls")
        TlsDelete.Text = GetResxMessage("AppDeleteTls")
        TlsValidate.Text = GetResxMessage("AppValidateTls")

        LblPathMenu.Text = GetResxMessage("TmtRulessPathMenuLbl")
    End Sub

    ''' <summary>
    ''' Row actions stay disabled until a search returns at least one row.
    ''' </summary>
    Private Sub LoadValuesForm()
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        LblDepotValue.Text = ctx.Depot.DPT_NAME

        TlsOpen.Enabled = False
        TlsDelete.Enabled = False
        TlsValidate.Enabled = False
    End Sub

#Region "Search"

    ''' <summary>
    ''' Hides every column, then shows only the nine listed here. It is called after each rebinding
    ''' so the layout is applied again.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each item As DataGridViewColumn In DataGridView1.Columns
            item.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Al hacer ClickCell, seleciona toda la fila

        ApplyCustomStyleDColumn(DataGridView1, "RUL_NAME", GetResxMessage("TmtRulesNameLbl"), 240, 1, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_DESCRIPTION", GetResxMessage("TmtRulesDescriptionLbl"), 340, 2, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "TTT_NAME", GetResxMessage("TmtTaskTypeNameLbl"), 90, 3, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_STATE", GetResxMessage("TmtRulesStateLbl"), 90, 4, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_SYNTAX", GetResxMessage("TmtRulesSintaxLbl"), 90, 5, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_POPULATION", GetResxMessage("TmtRulesPopulationLbl"), 90, 6, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "PLT_NAME", GetResxMessage("AppPickLabelTypeLbl"), 90, 7, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_PICK_BY_ORDER", GetResxMessage("AppPickOrderLbl"), 90, 8, True, Nothing, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_TASK_BY_ORDER", GetResxMessage("AppTaskByOrderLbl"), 90, 9, True, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Filled by the worker thread and read only in RunWorkerCompleted, which runs after DoWork has
    ''' finished.
    ''' </summary>
    Dim StateTypes As List(Of ComboItemDto)
    ''' <summary>
    ''' Index of the grid column used for sorting; 0 until a header is clicked.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    Private Sub Search(ByVal Initialize As Boolean)
        Try
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' True restarts at the first page; False keeps the current page, as used by refresh,
            ' paging and clone.
            If Initialize Then CurrentIndex = 0

            ' The glyph is saved before the grid is rebound and written back below, so the sort
            ' arrow survives the reload.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim fullsort As String = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any direction other than Ascending, including None, sends Descending. For example,
            ' clicking the RUL_NAME header once sets Ascending, so fullsort becomes "RUL_NAME
            ' Ascending".
            If (DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                fullsort = fullsort & " " & SortOrder.Ascending.ToString
            Else
                fullsort = fullsort & " " & SortOrder.Descending.ToString
            End If

            ' CurrentIndex is the zero-based offset of the first row and Range is the page size,
            ' so the second page starts at 50.
            DataGridView1.DataSource = Service.TmtRulesGetByFilter(CurrentIndex, Range, fullsort, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, CmbState.SelectedValue)

            ' Uses the same filters but no paging, so the navigator knows the total row count.
            EstimatedRowCount = Service.TmtRulesGetCountByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, CmbState.SelectedValue)

            ApplyCustomStyleDG1()

            Dim int As Integer

            For int = 0 To DataGridView1.Rows.Count - 1
                ' Any syntax result other than the text "Success" is highlighted.
                If DataGridView1.Rows(int).Cells("RUL_SYNTAX").Value <> "Success" Then
                    DataGridView1.Rows(int).Cells("RUL_SYNTAX").Style.BackColor = Color.LightSalmon
                End If
                ' Empty population values are skipped. A non-numeric value makes Long.Parse throw,
                ' which the outer Catch reports, and later rows are then not highlighted.
                If Not String.IsNullOrEmpty(DataGridView1.Rows(int).Cells("RUL_POPULATION").Value) Then
                    If Long.Parse(DataGridView1.Rows(int).Cells("RUL_POPULATION").Value) = 0 Then
                        DataGridView1.Rows(int).Cells("RUL_POPULATION").Style.BackColor = Color.LightSalmon
                    End If
                End If
            Next

            Using resourceSet As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Shows the number of rows on the current page, not EstimatedRowCount.
                TlsDgvCount.Text = resourceSet.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            InitializeNavigator()

            'Restaurar Ord.
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            ' When the page is empty, Open and Validate are disabled; this branch leaves Delete's
            ' state unchanged.
            If DataGridView1.Rows.Count > 0 Then
                TlsOpen.Enabled = True
                TlsDelete.Enabled = True
                TlsValidate.Enabled = True
                DataGridView1.Focus()
            Else
                TlsOpen.Enabled = False
                TlsValidate.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Opens the editor in create mode with no rule. An OK result reloads from the first page, and
    ''' errors are only written to debug output.
    ''' </summary>
    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        Try
            Dim fTmtRules As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.CREATE, Nothing)
            Dim resultForm As DialogResult = fTmtRules.ShowDialog()
            If (resultForm = Windows.Forms.DialogResult.OK) Then
                Search(True)
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("" & ex.Message)
        End Try
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        If (DataGridView1.SelectedRows.Count > 0) Then
            ' Takes the first selected row; FullRowSelect makes a cell click select the whole row.
            Dim TmtRules As VMT_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            Dim fTmtRules As New CreateEditTmtRulesForm02(ctx, Util.ActionForm.EDIT, TmtRules)
            Dim resultForm As DialogResult = fTmtRules.ShowDialog()
            If (resultForm = Windows.Forms.DialogResult.OK) Then
                Search(True)
            End If
        End If
    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If (DataGridView1.SelectedRows.Count > 0) Then
                ' The rule is deleted only after the user answers Yes. The delete passes the rule
                ' ID and the user name, and the list then reloads from the first page.
                If MessageBox.Show(GetResxMessage("TmtRulesMsgBoxConfirmDeletedAlert"), GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Dim TmtRules As VMT_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                    Service.TmtRulesDelete(TmtRules.RUL_ID, ctx.UserName)
                    Search(True)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search(True)
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Search stays disabled and the wait cursor stays on until RunWorkerCompleted restores them in
    ''' its Finally block.
    ''' </summary>
    Private Sub QueryTmtInboundTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()
            Me.StartWorker1()
        Catch ex As Exception
            MessageBox.Show(GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
        End Try
    End Sub

    Private Sub TlsValidate_Click(sender As Object, e As EventArgs) Handles TlsValidate.Click
    End Sub

    ''' <summary>
    ''' Opens the example dialog with the same context; its result does not change this form.
    ''' </summary>
    Private Sub Example_Click(sender As Object, e As EventArgs) Handles Example.Click
        Dim fTmtRules As New TmtRulesExampleCmb(ctx)
        Dim resultForm As DialogResult = fTmtRules.ShowDialog()
        If (resultForm = Windows.Forms.DialogResult.OK) Then

        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try

            SelectedColumnIndex = e.ColumnIndex
            ' Flips the glyph of the clicked column: Ascending becomes Descending, while None or
            ' Descending becomes Ascending. Search then reads that glyph to build the sort string.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            'Ordena los items
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Me.SortDatagridView1(DataGridView1, sender, e)
    End Sub

#Region "Navigator"
    ''' <summary>
    ''' Page size; every page request and every navigator step moves by this many rows.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no count has been fetched yet, and 0 means the filter matched nothing.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Example: with EstimatedRowCount 120 and CurrentIndex 100, the label reads "101-120 … 120",
    ''' Previous is enabled, and Next is disabled because 120 is not greater than 150. With a count
    ''' of 0, the label reads "0-0 … 0".
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = Not (EstimatedRowCount = 0)

        BtnPreviousRange.Enabled = Not (CurrentIndex = 0)
        BtnNextRange.Enabled = (EstimatedRowCount > (CurrentIndex + Range))
        If (EstimatedRowCount >= 0) Then
            If (EstimatedRowCount = 0) Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min((CurrentIndex + Range), EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min((CurrentIndex + Range), EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' There is nothing to reload when the last count was zero.
        If (EstimatedRowCount = 0) Then Return
        Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Moves back one page; if a full step would go below zero, it clamps to the first page.
        If ((CurrentIndex - Range) >= 0) Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Example: from 100 with 120 rows, 150 is not less than 120, so the index stays, Next is
        ' disabled, and the same page is fetched again.
        If ((CurrentIndex + Range) < EstimatedRowCount) Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region

    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp
        ' Pressing Enter in the name box searches from the first page.
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub

    Private Sub ClonarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClonarToolStripMenuItem.Click
        Try
            If (DataGridView1.SelectedRows.Count > 0) Then

                Dim Rule As VMT_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                If MessageBox.Show(GetResxMessage("TmtRulesMsgBoxConfirmCloneAlert"), GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    ' Clones the selected rule into the context's owner and depot under the
                    ' current user. Search(False) then reloads the current page before the success
                    ' message is shown.
                    Service.TmtRulesClone(Rule.RUL_ID, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
                    Search(False)
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(GetResxMessage("TmtRulesCloneSussesfully"), GetResxMessage("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Restores the cursor even when the clone or the reload throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
