' Implements a modal dialog for finding and picking one rack position through IServiceInventory.
' On load, a background worker fetches the lookup lists. Its completion handler binds those lists
' to the filter combos, styles the grid and sets FlatLoad, which lets a section change load that
' section's lanes. Search turns the filter controls and the clicked column's sort glyph into one
' page query and one count query, then updates the paging controls. The Select button or a
' double-click stores the row's bound object in o, and the ShowDialog overload returns it once the
' dialog closes.
Imports FensaLia
Imports TorreVo

Public Class SelectPositionForm
    ''' <summary>
    ''' Passed in by the caller; its Depot.DPT_ID scopes the section lookup and every search and
    ''' count query.
    ''' </summary>
    Dim ctx As SecurityContext
    ''' <summary>
    ''' Bound object of the chosen row, returned by ShowDialog; it stays Nothing if the dialog
    ''' closes without a row being picked.
    ''' </summary>
    Dim o As VLY_RACK_POSITIONS_VO1
    Dim ServiceInventory As IServiceInventory = New ServiceInventory()
    Dim State As String
    ''' <summary>
    ''' Set only after the section combo has been bound, so the selection events raised by that
    ''' binding take the else branch and leave the lane combo empty and disabled.
    ''' </summary>
    Dim FlatLoad As Boolean
    Public Sub New(ByRef _ctx As SecurityContext, Optional ByVal State As String = Nothing, Optional ByVal MultiSelect As Boolean = False)


        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' SetResources must run after InitializeComponent because it writes text into the
        ' designer-created controls.
        ctx = _ctx
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        Me.State = State
    End Sub


    ''' <summary>
    ''' Hides every generated column first; the calls below then give the named columns a header
    ''' text from the resource file, a width and the numeric arguments shown.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each udf As DataGridViewColumn In DataGridView1.Columns
            udf.Visible = False
        Next
        ' Read-only full-row selection makes SelectedRows(0) in the select handlers always refer
        ' to a whole bound row.
        DataGridView1.ReadOnly = True
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' The resource set is opened from My.Resources.langFile and disposed by the Using block
        ' once the headers are read.
        Using Resources As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "LAN_DESCRIPTION", Resources.GetString("TlyLanesNameLbl"), 120, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RCP_COLUMN", Resources.GetString("TlyRackPositionsColumnLbl"), 70, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RCP_HEIGHT", Resources.GetString("TlyRackPositionsHeightLbl"), 70, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RCP_DEPTH", Resources.GetString("TlyRackPositionsDepthLbl"), 70, 4, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RCP_TYPE", Resources.GetString("TlyRackPositionsTypeRackPositionsLbl"), 100, 5, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", Resources.GetString("TinUomsNameLbl"), 100, 6, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_NAME", Resources.GetString("TmtOwnersNameLbl"), 100, 7, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", Resources.GetString("TinUomsNameLbl"), 100, 8, True)

            Util.ApplyCustomStyleDColumn(DataGridView1, "RCP_STATE", Resources.GetString("TlyRackPositionsStateLbl"), 60, 9, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QUANTITY_LPNS", Resources.GetString("TlyRackPositionsQuantityLpnsLbl"), 100, 10, True)
        End Using
    End Sub

#Region "Thread 1"
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException if the worker is already running, so a
        ' second start is skipped.
        If (BackgroundWorker1.IsBusy() = False) Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Dim LocationTypes As List(Of TLY_LOCATION_TYPES_VL)
    Dim LocationStates As List(Of TLY_LOCATION_STATES_VL)
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim Lanes As List(Of TLY_LANES_VL)
    Dim PairOddList As List(Of TLY_RACK_POSITIONS_COL_VL)
    Dim RackPositionTypes As List(Of TLY_RACK_POSITIONS_TYPE_VL)
    ''' <summary>
    ''' Runs on a thread-pool thread, so it only fills fields and touches no control; an exception
    ''' becomes e.Error in RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Sections = ServiceInventory.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)

            PairOddList = ServiceInventory.TlyRackPositionsGetPairOddColumns()

            Lanes = ServiceInventory.TlyLanesGetCList(0, Nothing)
            LocationStates = ServiceInventory.TlyLocationStatesGetCList()
            RackPositionTypes = ServiceInventory.TlyRackPositionsGetRackPosition()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. If DoWork failed, the list fields are still Nothing and
    ''' ToArray throws, so the Catch shows e.Error's message rather than the secondary exception.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            CmbSection.DataSource = Sections.ToArray()
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' Selecting index 0 on an empty list throws ArgumentOutOfRangeException, which lands
            ' in the Catch below.
            CmbSection.SelectedIndex = 0

            CmbPairOdd.DataSource = PairOddList.ToArray()
            CmbPairOdd.DisplayMember = "DESCRIPTION"
            CmbPairOdd.ValueMember = "CODE"
            CmbPairOdd.SelectedIndex = 0

            CmbRackPositionTypes.DataSource = RackPositionTypes.ToArray()
            CmbRackPositionTypes.DisplayMember = "DESCRIPTION"
            CmbRackPositionTypes.ValueMember = "CODE"
            CmbRackPositionTypes.SelectedIndex = 0

            CmbState.DataSource = LocationStates.ToArray()
            CmbState.DisplayMember = "RLS_NAME"
            CmbState.ValueMember = "RLS_CODE"
            CmbState.SelectedIndex = 0
            ' Binding an empty typed list makes the grid generate its columns from the item type's
            ' properties. ApplyCustomStyleDG1 can then style them, and Search can read
            ' Columns(SelectedColumnIndex) before any rows exist.
            DataGridView1.DataSource = New List(Of VLY_RACK_POSITIONS_VO1)
            ApplyCustomStyleDG1()

            FlatLoad = True
        Catch ex As Exception
            MessageBox.Show("Error, " & If(e.Error IsNot Nothing, e.Error.Message, ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs whether or not binding succeeded, undoing the wait cursor set in the Load
            ' handler.
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            Me.CmbSection.Focus()
        End Try
    End Sub
#End Region

    Private Sub SetResources()
        Using Resources As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Resources.GetString("VlyPositionFindFrm")
            Me.LblTitle.Text = Resources.GetString("VlyPositionFindFrm")
            Me.BtnSearch.Text = Resources.GetString("AppSearchBtn")
            Me.BtnSelect.Text = Resources.GetString("AppSelectBtn")
            Me.BtnClose.Text = Resources.GetString("AppCloseBtn")
            Me.GrpDescription.Text = Resources.GetString("TlyRackPositionDescriptionLbl")
            Me.LblSection.Text = Resources.GetString("TlySectionsNameLbl")
            Me.LblLane.Text = Resources.GetString("TlyLanesNameLbl")
            Me.LblTypeRackPosition.Text = Resources.GetString("TlyRackPositionsTypeRackPositionsLbl")
            Me.LblState.Text = Resources.GetString("TlyRackPositionsStateLbl")
            Me.LblDescription.Text = Resources.GetString("TlyRackPositionsDescriptionLbl")
            Me.GrpCharateristics.Text = Resources.GetString("TlyRackPositionsCharacteristicsLbl")
            Me.LblColumn.Text = Resources.GetString("TlyRackPositionsColumnLbl")
            Me.LblPairOdd.Text = Resources.GetString("TlyRackPositionsPairOddLbl")
            Me.LblHeight.Text = Resources.GetString("TlyRackPositionsHeightLbl")
            Me.LblDepth.Text = Resources.GetString("TlyRackPositionsDepthLbl")

            Me.LblPathMenu.Text = Resources.GetString("VlyPositionFindPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Initialize=True restarts at the first page; False keeps CurrentIndex for refresh and paging.
    ''' Filters left unset go to the service as 0 or Nothing.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Dim PairOddColumn As String = Nothing
            Dim LocationState As String = Nothing
            Dim Column As Long
            Dim Height As Long
            Dim Depth As Long
            Dim TypeRackPosition As String = Nothing

            Dim LaneId As Long
            Dim SectionId As Long

            Me.BtnSearch.Enabled = False

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' A selected value of "0" means no section filter, and SectionId stays 0.
            If CmbSection.SelectedValue <> "0" Then
                SectionId = Long.Parse(CmbSection.SelectedValue)
            End If

            ' The lane combo has no data source while disabled, so its SelectedValue can be
            ' Nothing; LaneId then stays 0.
            If CmbLane.SelectedValue <> "0" AndAlso CmbLane.SelectedValue IsNot Nothing Then

                LaneId = Long.Parse(CmbLane.SelectedValue)
            End If

            If TxtColumn.Text.Trim <> "" Then
                ' Non-numeric text makes Long.Parse throw. The Catch below then reports the error
                ' and ends the search, and the grid keeps its previous rows.
                Column = Long.Parse(TxtColumn.Text)
            End If
            If TxtHeigth.Text.Trim <> "" Then
                Height = Long.Parse(TxtHeigth.Text)
            End If
            If TxtDepth.Text.Trim <> "" Then
                Depth = Long.Parse(TxtDepth.Text)
            End If

            ' An empty code from the pair/odd or type combo leaves that filter as Nothing.
            If CmbPairOdd.SelectedValue <> "" Then
                PairOddColumn = CmbPairOdd.SelectedValue
            End If

            If CmbRackPositionTypes.SelectedValue <> "" Then
                TypeRackPosition = CmbRackPositionTypes.SelectedValue
            End If

            If CmbState.SelectedValue <> "0" Then
                LocationState = CmbState.SelectedValue
            End If

            If Initialize Then
                CurrentIndex = 0
            End If

            ' The glyph is saved before rebinding and written back afterwards, so the header keeps
            ' showing the current direction after the grid reloads.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim Order As String = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any glyph other than Ascending, including None before the first header click, yields
            ' a "<column name> Descending" order.
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Order += " " & SortOrder.Ascending.ToString()
            Else
                Order += " " & SortOrder.Descending.ToString()
            End If
            ' Fetches Range rows starting at offset CurrentIndex. The count call below uses the
            ' same filters without paging, so the navigator can work out the page bounds.
            DataGridView1.DataSource = ServiceInventory.TlyRackPositionsByFilter(ctx.Depot.DPT_ID, CurrentIndex, Range, Order, SectionId, LaneId, Column, Height, PairOddColumn, Depth, TypeRackPosition, LocationState)
            EstimatedRowCount = ServiceInventory.TlyRackPositionsCountByFilter(ctx.Depot.DPT_ID, SectionId, LaneId, Column, Height, PairOddColumn, Depth, TypeRackPosition, LocationState)
            InitializeNavigator()
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            Using Resources As New Resources.ResXResourceSet(My.Resources.langFile)

                ' The label joins the selected-row count, a resource text and the number of rows
                ' on the current page.
                TlsDgvCount.Text = DataGridView1.SelectedRows.Count & Resources.GetString("TlyRackPositionsMsg1Alert") & DataGridView1.Rows.Count
            End Using

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True

        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes, then returns the stored selection instead of a DialogResult.
    ''' </summary>
    Public Function ShowDialog() As VLY_RACK_POSITIONS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        ' Setting DialogResult on a modal form ends it once the handler returns, so with no row
        ' selected the dialog still closes and ShowDialog returns Nothing.
        DialogResult = DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, VLY_RACK_POSITIONS_VO1)
            Me.Close()
        End If
    End Sub

    Private Sub SelectPositionForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The wait cursor stays until RunWorkerCompleted resets it in its Finally block.
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtDescription_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp
        If e.KeyValue = Keys.Enter Then
            ' Enter starts a fresh search from the first page.
            Search(True)
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        DialogResult = DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, VLY_RACK_POSITIONS_VO1)
            Me.Close()
        End If
    End Sub
    Private Sub CmbSection_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbSection.SelectedValueChanged
        ' Passes the section's selected value straight to the lane lookup. The first lane becomes
        ' selected, which throws if the section has no lanes.
        If FlatLoad AndAlso CmbSection.SelectedValue <> "0" Then
            CmbLane.Enabled = True
            CmbLane.DataSource = ServiceInventory.TlyLanesGetCList(CmbSection.SelectedValue, Nothing)
            CmbLane.DisplayMember = "LAN_DESCRIPTION"
            CmbLane.ValueMember = "LAN_ID"
            CmbLane.SelectedIndex = 0
        Else
            CmbLane.DataSource = Nothing
            ' Items.Clear throws while a DataSource is set, so the data source is cleared first.
            CmbLane.Items.Clear()
            CmbLane.SelectedText = ""
            CmbLane.Enabled = False
        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex

            ' Ascending flips to Descending, while None or Descending becomes Ascending, so the
            ' first click on a column sorts it ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = CInt(IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending))

            ' A new sort always returns to the first page.
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    ''' <summary>
    ''' Index of the column that drives the order string; 0 until a header is clicked.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0

    Private SortGlyphDirection As SortOrder = SortOrder.None

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    'Paginar
    Private Range As Long = 50
    ''' <summary>
    ''' Zero-based offset of the first row on the current page.
    ''' </summary>
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no count has been fetched yet, so the navigator leaves the range label empty.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Example: CurrentIndex 50, Range 50 and count 120 give "51-100 … 120", with Previous enabled
    ''' and Next enabled because 120 &gt; 100. A count of 0 shows "0-0" and disables Refresh.
    ''' </summary>
    Private Sub InitializeNavigator()
        Me.LblRange.Text = String.Empty
        Me.BtnRefresh.Enabled = EstimatedRowCount <> 0
        Me.BtnPreviousRange.Enabled = CurrentIndex <> 0
        Me.BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Re-runs the current page with the same filters and sort.
        If Not EstimatedRowCount = 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        'Rango actual - Rango
        Dim prevIndex = CurrentIndex - Range
        ' Example: with CurrentIndex 50, prevIndex is 0 and the first page loads. A negative
        ' result is clamped to 0.
        If prevIndex >= 0 Then
            CurrentIndex = prevIndex
        Else
            Me.BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        'Rango actual + Rango
        Dim nextIndex = CurrentIndex + Range
        ' Example: with count 120 and CurrentIndex 100, nextIndex 150 is not below 120, so the
        ' offset stays and the same page reloads.
        If nextIndex < EstimatedRowCount Then
            CurrentIndex = nextIndex
        Else
            Me.BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub
End Class
