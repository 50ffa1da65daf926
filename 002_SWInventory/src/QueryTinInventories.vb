''' <summary>
''' Pages through inventory rows for the owner and depot held in the security context, 50 at a time,
''' filtered by description text, a state radio button and a show-deleted toggle, and sorted by one
''' grid column. Loading the form starts a background worker that fetches lookup lists; when it
''' finishes, an empty list is bound so the grid gets its columns. Searching, sorting, paging and
''' the create or edit dialogs all end in Search. Search reads the shared paging fields
''' CurrentIndex, Range and EstimatedRowCount and the sort field SelectedColumnIndex, then calls
''' InitializeNavigator to refresh the range label and the paging buttons.
''' </summary>
Public Class QueryTinInventories
    Inherits System.Windows.Forms.Form
    Private ctx As FensaLia.SecurityContext
    Private ServiceInventory As IServiceInventory = New ServiceInventory
    ''' <summary>
    ''' The context supplies the owner and depot ids passed to every query below; it is only stored
    ''' here.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ctx = _ctx
        SetResources()
        ' Runs before any count exists (EstimatedRowCount is -1), so the label stays empty,
        ' Refresh is enabled, and Previous and Next are disabled.
        InitializeNavigator()

    End Sub
    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rs.GetString("TinReplenishFrm")
            LblTitle.Text = rs.GetString("TinReplenishTitleQueryLbl")

            BtnSearch.Text = rs.GetString("AppSearchBtn")

            LblDescription.Text = rs.GetString("TinInventoriesDescriptionLbl")
            LblState.Text = rs.GetString("TinInventoriesStateLbl")
            TlsView.Text = rs.GetString("AppViewTls")
            TlsSelectLpn.Text = rs.GetString("AppOpenTls")
            TlsNewTask.Text = rs.GetString("AppNewTls")
        End Using
    End Sub
    Private Sub QueryTinInventories_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The wait cursor stays on until RunWorkerCompleted resets it.
            StartWorker1()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second start is ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on the worker thread and only assigns fields, touching no controls; on an
            ' exception the lists keep their previous values and the completed handler still runs.
            Sections = ServiceInventory.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            PairOddList = ServiceInventory.TlyRackPositionsGetPairOddColumns()
            LocationStates = ServiceInventory.TlyLocationStatesGetCList()
        Catch ex As Exception
        End Try
    End Sub
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Private Lanes As List(Of TLY_LANES_VL)
    Private PairOddList As List(Of TLY_RACK_POSITIONS_COL_VL)
    Private LocationStates As List(Of TLY_LOCATION_STATES_VL)

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty typed list creates the grid columns, which ApplyCustomStyleDG1 and
            ' Search look up by name and by SelectedColumnIndex.
            DataGridView1.DataSource = New List(Of VIN_INVENTORIES_VO1)
            ApplyCustomStyleDG1()

        Catch
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub TlsNewTask_Click(sender As Object, e As EventArgs) Handles TlsNewTask.Click
        Try
            ' Create mode passes no item; on OK the search restarts from the first page.
            Using DialogForm As New EditTinInventories(ctx, Util.ActionForm.CREAR, Nothing)
                If DialogForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Search(True)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(" " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub TlsSelectLpn_Click(sender As Object, e As EventArgs) Handles TlsSelectLpn.Click
        Try
            If DataGridView1.CurrentRow Is Nothing Then Exit Sub
            ' Edit mode passes the row's bound item; on OK Search(False) reloads the same page.
            Dim DialogForm As New EditTinInventories(ctx, Util.ActionForm.EDITAR, CType(DataGridView1.CurrentRow.DataBoundItem, VIN_INVENTORIES_VO1))
            If DialogForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Search(False)
            End If
        Catch ex As Exception
            MessageBox.Show(" " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub TlsView_ButtonClick(sender As Object, e As EventArgs) Handles TlsView.ButtonClick
        TlsView.ShowDropDown()
    End Sub
    Private Sub MostrarTodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MostrarTodoToolStripMenuItem.Click
        For Each DCol As DataGridViewColumn In DataGridView1.Columns
            DCol.Visible = True
        Next
    End Sub
    ''' <summary>
    ''' View > Order lists the columns shown; picking one sorts by it as a click on its header does.
    ''' </summary>
    Private Sub TlsView_DropDownOpening(sender As Object, e As EventArgs) Handles TlsView.DropDownOpening
        OrdenarToolStripMenuItem1.DropDownItems.Clear()
        ' Only visible columns are listed, in their on-screen order.
        For Each DCol As DataGridViewColumn In DataGridView1.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex)
            ' Copied into a local so each menu item's lambda captures its own column index.
            Dim Index = DCol.Index
            ' The fake header click on row -1 goes through SortDatagridView1, so the sort toggles
            ' exactly as it does on a real header click; the entry for the current sort column is
            ' checked.
            CType(OrdenarToolStripMenuItem1.DropDownItems.Add(DCol.HeaderText, Nothing, Sub() SortDatagridView1(DataGridView1, Nothing, New DataGridViewCellMouseEventArgs(Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))), ToolStripMenuItem).Checked = (Index = SelectedColumnIndex)
        Next
    End Sub
    Private Sub ShowDeletedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDeletedToolStripMenuItem.Click
        ' When checked, Nothing is passed as the deleted filter instead of "N"; the search
        ' restarts from the first page.
        ShowDeletedToolStripMenuItem.Checked = Not ShowDeletedToolStripMenuItem.Checked
        Search(True)
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)

    End Sub
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
    ''' <summary>
    ''' Page size, used both as the query row count and as the paging step.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no count has been fetched yet; InitializeNavigator shows no range label in that
    ''' case.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
    Private Sub Search(Initialize As Boolean)
        Try
            Dim StateValue As String = ""
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ' True resets to the first page; False keeps the offset for refresh, paging and edits.
            If Initialize Then
                Me.CurrentIndex = 0
            End If
            ' The buttons are checked in order, so the last checked one wins; if none is checked
            ' the state filter is an empty string.
            If RbtnPE.Checked Then StateValue = "PE"
            If RBtnPR.Checked Then StateValue = "PR"
            If RBtnCE.Checked Then StateValue = "CE"
            ' The header glyph is saved before rebinding and written back after it, so the sort
            ' indicator survives the reload.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim SortExpression As String = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any glyph other than Ascending, including None, sorts descending; a first search on
            ' column 0 with no glyph sends "<column name> Descending".
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortExpression += " " + SortOrder.Ascending.ToString
            Else
                SortExpression += " " + SortOrder.Descending.ToString
            End If

            ' The page query uses CurrentIndex as the offset and Range as the row count; the count
            ' query takes the same filters but no paging.
            DataGridView1.DataSource = ServiceInventory.GeneralInventoryGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CurrentIndex, Range, SortExpression, TxtDescription.Text, StateValue, If(ShowDeletedToolStripMenuItem.Checked, Nothing, "N"))
            EstimatedRowCount = ServiceInventory.GeneralInventoryCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDescription.Text, StateValue, If(ShowDeletedToolStripMenuItem.Checked, Nothing, "N"))
            ApplyCustomStyleDG1()
            Me.InitializeNavigator()

            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            ApplyCustomStyleDG1()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' All columns are hidden first, then only the six named columns are shown, each with a
        ' localized header, width 90 and the numbers 1 to 6 passed in order.
        For Each DCol As DataGridViewColumn In DataGridView1.Columns
            DCol.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_NAME", rs.GetString("TinInventoriesNameLbl"), 90, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_COUNTS", rs.GetString("TinInventoriesCountsLbl"), 90, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_DATE_START", rs.GetString("TinInventoriesDateStartLbl"), 90, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_DATE_END", rs.GetString("TinInventoriesDateEndLbl"), 90, 4, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_NOTES", rs.GetString("TinInventoriesNotesLbl"), 90, 5, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INVT_STATE", rs.GetString("TinInventoriesStatesLbl"), 90, 6, True)

        End Using

    End Sub
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Ascending flips to Descending, and None or Descending becomes Ascending, so the
            ' first click on a column sorts ascending; the search then restarts from the first
            ' page.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        ' With a count of 120 and CurrentIndex 100, Previous is on, Next is off (120 > 150 is
        ' false) and the label reads "101-120 … 120".
        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                ' An empty result shows "0-0 … 0" rather than starting at 1.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", Me.CurrentIndex, Math.Min(Me.CurrentIndex + Me.Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", Me.CurrentIndex + 1, Math.Min(Me.CurrentIndex + Me.Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount <> 0 Then
            Me.Search(False)
        End If
    End Sub
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page and clamps at zero; from 50 it goes to 0, where Previous becomes
        ' disabled.
        If (Me.CurrentIndex - Me.Range) >= 0 Then
            Me.CurrentIndex = Me.CurrentIndex - Me.Range
        Else
            Me.BtnPreviousRange.Enabled = False
            Me.CurrentIndex = 0
        End If
        Me.Search(False)
    End Sub
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Advances only while the next offset is below the count; with 120 rows at offset 100 the
        ' offset stays put and the same page reloads.
        If (Me.CurrentIndex + Me.Range) < Me.EstimatedRowCount Then
            Me.CurrentIndex = Me.CurrentIndex + Me.Range
        Else
            Me.BtnNextRange.Enabled = False
        End If
        Me.Search(False)
    End Sub

End Class
