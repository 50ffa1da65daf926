' Lists restriction-conjunction records in a grid, filtered by name, alias and state, and fetched
' from the service one page at a time. Loading the form disables Search and starts a background
' worker that fetches the state list. When the worker completes, it binds the state combo and an
' empty grid and then enables Search. Search, sorting, paging and the create, edit and delete
' actions all share the same paging and sort fields. After each change they re-run Search, which
' re-queries the service and refreshes the navigator.
Imports System.Resources

Public Class QueryTmtRestConjuctionsForm
    ''' <summary>
    ''' Security context from the caller; it is passed on to the create/edit dialog, and its
    ''' UserName is recorded when a record is deleted.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Every data call on this form goes through this one service instance.
    ''' </summary>
    Private Service As IService = New Service
    ''' <summary>
    ''' InitializeComponent must run first because SetResources writes into its controls. With
    ''' EstimatedRowCount still -1, InitializeNavigator leaves the range label empty and disables
    ''' previous and next.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
        InitializeNavigator()
    End Sub

    ''' <summary>
    ''' Each caption is looked up by key in the language resource file; the App* keys are generic
    ''' captions, while the other keys are specific to this form.
    ''' </summary>
    Private Sub SetResources()
        Using resourceSet As New ResXResourceSet(My.Resources.langFile)
            MyBase.Name = resourceSet.GetString("TmtRestConjuctionsNameFrm")
            LblTitle.Text = resourceSet.GetString("TmtRestConjuctionsTitleQueryLbl")
            BtnSearch.Text = resourceSet.GetString("AppSearchBtn")
            LblName.Text = resourceSet.GetString("TmtRestConjuctionsNameLbl")
            LblAlias.Text = resourceSet.GetString("TmtRestConjuctionsAliasLbl")
            LblState.Text = resourceSet.GetString("TmtRestConjuctionsStateLbl")
            TlsView.Text = resourceSet.GetString("AppViewTls")
            TlsOpen.Text = resourceSet.GetString("AppOpenTls")
            TlsNew.Text = resourceSet.GetString("AppNewTls")
            TlsDelete.Text = resourceSet.GetString("AppDeleteTls")
            LblPathMenu.Text = resourceSet.GetString("TmtRestConjuctionsPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Every column is hidden first, so only the three RSC_* columns passed to
    ''' Util.ApplyCustomStyleDColumn are set up for display; the grid is read-only with whole-row
    ''' selection.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In Me.DataGridView1.Columns
            column.Visible = False
        Next
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using resourceSet As New ResXResourceSet(My.Resources.langFile)
            Call Util.ApplyCustomStyleDColumn(Me.DataGridView1, "RSC_NAME", resourceSet.GetString("TmtRestConjuctionsNameLbl"), 100, 1, True)
            Call Util.ApplyCustomStyleDColumn(Me.DataGridView1, "RSC_ALIAS", resourceSet.GetString("TmtRestConjuctionsAliasLbl"), 100, 2, True)
            Call Util.ApplyCustomStyleDColumn(Me.DataGridView1, "RSC_STATE", resourceSet.GetString("TmtRestConjuctionsStateLbl"), 180, 3, True)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the state-type lookup off the UI thread so the form can paint while it loads.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written by DoWork on the worker thread and read only in RunWorkerCompleted, after the work
    ''' has finished.
    ''' </summary>
    Private StateTypes As List(Of ComboItemDto)

    ''' <summary>
    ''' Calling RunWorkerAsync on a busy BackgroundWorker raises InvalidOperationException, so a
    ''' repeat call while loading is ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
        Exit Sub
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' If this call fails, the error reaches the completed handler through e.Error,
            ' which reports it and leaves search disabled.
            StateTypes = Service.TlyStateTypes
        Catch ex As Exception
            Throw
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can touch controls. Re-throwing e.Error sends a load failure to
    ''' the message box below and skips enabling Search. Setting SelectedIndex to 0 selects the
    ''' first state item.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            Me.CmbState.DataSource = StateTypes.ToArray
            Me.CmbState.DisplayMember = "Display"
            Me.CmbState.ValueMember = "Value"
            Me.CmbState.SelectedIndex = 0
            ' Binding an empty typed list gives the grid its columns before any search, so
            ' ApplyCustomStyleDG1 has columns to style.
            Me.DataGridView1.DataSource = New List(Of TMT_RESTRICTION_CONJUCTIONS)
            Me.ApplyCustomStyleDG1()
            Me.BtnSearch.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            ' Restores the cursor that Load set to wait, on success or failure.
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Initialize True restarts at the first page, as a new filter or sort needs; False re-reads
    ''' the page at CurrentIndex. Search is disabled while it runs and re-enabled in Finally.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Dim name$ = "", [alias] As String = "", state$ = ""
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            name = Me.TxtName.Text
            [alias] = Me.TxtAlias.Text
            ' A selected value of "0" leaves state as an empty string for the filter calls.
            If Me.CmbState.SelectedValue <> "0" Then state = CmbState.SelectedValue
            If Initialize Then
                CurrentIndex = 0
            End If
            ' The current glyph is saved so it can be put back on the header after the DataSource
            ' is replaced below.
            Me.SortGlyphDirection = Me.DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            ' For example, a column named RSC_ALIAS with an Ascending glyph gives "RSC_ALIAS
            ' Ascending". Any other glyph, including None, gives "RSC_ALIAS Descending".
            Dim sortExpression As String = DataGridView1.Columns(Me.SelectedColumnIndex).Name
            If (DataGridView1.Columns(Me.SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                sortExpression = sortExpression & " " & SortOrder.Ascending.ToString
            Else
                sortExpression = sortExpression & " " & SortOrder.Descending.ToString
            End If

            ' Fetches up to Range rows starting at offset CurrentIndex. A separate count call for
            ' the whole filter then drives the navigator.
            Me.DataGridView1.DataSource = Service.TmtRestConjuctionsGetByFilter(CurrentIndex, Range, sortExpression, name, [alias], state)
            EstimatedRowCount = Service.TmtRestConjuctionsGetCountByFilter(name, [alias], state)
            Using resourceSet As New ResXResourceSet(My.Resources.langFile)
                ' Shows the rows on the current page, not EstimatedRowCount.
                TlsDgvCount.Text = resourceSet.GetString("AppRowCountLbl") & Me.DataGridView1.RowCount
            End Using
            InitializeNavigator()
            Me.DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            ' Open and Delete act on a selected row, so they are enabled only when the page has
            ' rows.
            If Me.DataGridView1.Rows.Count > 0 Then
                Me.TlsOpen.Enabled = True
                Me.TlsDelete.Enabled = True
                Me.DataGridView1.Focus()
            Else
                Me.TlsOpen.Enabled = False
                Me.TlsDelete.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub LoadValuesForm()
        Me.TlsOpen.Enabled = False
        Me.TlsDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Search, Open and Delete stay disabled until the worker's completed handler has bound the
    ''' combo and grid.
    ''' </summary>
    Private Sub QueryTmtRestConjuctionsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Me.LoadValuesForm()
            Me.StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try
        Exit Sub
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Search(True) returns to the first page for the new filter values.
            Me.Search(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog in create mode with no record. An OK result re-runs the search from the
    ''' first page. A form shown with ShowDialog is not disposed on close, so it is disposed here.
    ''' </summary>
    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        Try
            Dim frm As New CreateEditTmtRestConjuctionsForm(ctx, Util.ActionForm.CREATE, Nothing)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Search(True)
            End If
            frm.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Edits the first selected row's bound record; with full-row selection this is the highlighted
    ''' row. The list refreshes only when the dialog returns OK.
    ''' </summary>
    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        Dim frm As CreateEditTmtRestConjuctionsForm
        Dim data As TMT_RESTRICTION_CONJUCTIONS
        Try
            If (Me.DataGridView1.SelectedRows.Count > 0) Then
                data = DataGridView1.SelectedRows.Item(0).DataBoundItem
                frm = New CreateEditTmtRestConjuctionsForm(ctx, Util.ActionForm.EDIT, data)
                If (frm.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Me.Search(True)
                End If
                frm.Dispose()
            End If
        Catch ex As Exception
            Throw
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes only after the user confirms and the service reports the record as deletable. The
    ''' record goes by RSC_ID with the current user name, and the list then reloads from the first
    ''' page.
    ''' </summary>
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Dim data As TMT_RESTRICTION_CONJUCTIONS
        Try
            Me.Cursor = Cursors.WaitCursor
            Using resourceSet As New ResXResourceSet(My.Resources.langFile)
                If (Me.DataGridView1.SelectedRows.Count > 0) Then
                    If MessageBox.Show(resourceSet.GetString("TmtRestConjuctionsMsgBoxConfirmDeletedAlert"),
                    resourceSet.GetString("TmtRestConjuctionsMsgBoxConfirmAlert"),
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        data = CType(DataGridView1.SelectedRows.Item(0).DataBoundItem, TMT_RESTRICTION_CONJUCTIONS)
                        If Service.TmtRestConjuctionsEnabledToDeleted(data.RSC_ID) Then
                            Call Service.TmtRestConjuctionsDelete(data.RSC_ID, ctx.UserName)
                            MessageBox.Show(resourceSet.GetString("TmtRestConjuctionsDeletedAlert"),
                                            resourceSet.GetString("TmtRestConjuctionsMsgBoxConfirmAlert"),
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)
                            Me.Search(True)
                        Else
                            MessageBox.Show(resourceSet.GetString("TmtRestConjuctionsMsgBoxDeletedAlert"),
                            resourceSet.GetString("TmtRestConjuctionsMsgBoxNotValidAlert"),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
                        End If
                    End If
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            "",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Column whose header was last clicked; before any click, Search sorts by the grid's first
    ''' column.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0

    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' Toggles the clicked column's glyph: Ascending becomes Descending, and anything else becomes
    ''' Ascending, so a first click on an unsorted column sorts ascending. Search(True) then reloads
    ''' from the first page.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection =
                CType(IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                          SortOrder.Descending,
                          SortOrder.Ascending), SortOrder)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message,
                            "Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    '******************Pagination

    Private Range As Long = 50
    ''' <summary>
    ''' Zero-based offset of the first row of the current page.
    ''' </summary>
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no search has run yet; otherwise it is the total the service counted for the
    ''' current filter.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' For example, with CurrentIndex 50, Range 50 and 120 rows counted, the label reads "51-100",
    ''' the range text, then 120. Both previous and next are enabled because 120 &gt; 100. With 0
    ''' rows counted the label reads "0-0", the range text, then 0, and Refresh is disabled.
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        Me.BtnRefresh.Enabled = Not EstimatedRowCount = 0
        Me.BtnPreviousRange.Enabled = Not (CurrentIndex = 0)
        Me.BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                              CurrentIndex,
                                              Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                              Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                                              EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                              CurrentIndex + 1,
                                              Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                              Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                                              EstimatedRowCount)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the current page without moving CurrentIndex; there is nothing to refresh when the
    ''' last count was zero.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount = 0 Then
            Exit Sub
        Else
            Me.Search(False)
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Steps back one page, clamped at 0; for example 50 becomes 0, and then previous is disabled
    ''' by the navigator.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        If (CurrentIndex - Range >= 0) Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' Moves forward only if a row exists past the current page. At 50 with 120 rows counted it
    ''' moves to 100. At 100, 150 is not below 120, so the index stays and the button is disabled.
    ''' </summary>
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        If (CurrentIndex + Range < EstimatedRowCount) Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' Enter in either the name or alias box starts a fresh search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtAlias.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub

End Class
