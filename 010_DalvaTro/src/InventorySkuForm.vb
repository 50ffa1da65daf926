''' <summary>
''' Queries inventory items for the owner and depot in the given security context and shows them one
''' page at a time in a read-only grid. On load, a background worker fetches the page-size choices
''' into the filter combo. After that, each search runs on the UI thread: it passes the text
''' filters, page offset, page size and an order-by string to the reports service. The order-by
''' string is built from the clicked column and its sort glyph. The fields Range, CurrentIndex,
''' EstimatedRowCount, SelectedColumnIndex and SortGlyphDirection are shared by the search, sorting
''' and paging handlers, and Print opens a view form for the selected row.
''' </summary>
Public Class InventorySkuForm
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' The same service supplies the page-size list to the worker and the item page and total count
    ''' to Search.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
        ' EstimatedRowCount is still -1 here, so the range label stays empty, Previous and Next
        ' are disabled, and Refresh is enabled.
        InitializeNavigator()
    End Sub
    Private Sub SetResources()
        ' Each caption is read by key from the resource file named by langFile.
        Using rm As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
            Text = rm.GetString("InventorySkuFormLbl")
            LblTitle.Text = rm.GetString("InventorySkuTitleQueryLbl")

            BtnSearch.Text = rm.GetString("AppSearchBtn")

            LblSku.Text = rm.GetString("InventoryItemsFormSkuLbl")
            LblSku2.Text = rm.GetString("InventoryItemsFormSku2Lbl")
            LblDescription.Text = rm.GetString("InventoryItemsFormDescriptionLbl")
            LblEan13.Text = rm.GetString("InventoryItemsFormEan13Lbl")
            LblClassification.Text = rm.GetString("InventorySkuSlotClassificationLbl")

            LblFilterResults.Text = rm.GetString("LblFilterResults")

            TlsPrint.Text = rm.GetString("AppPrintLbl")
            TlsPrintSku.Text = rm.GetString("InventorySkuPrintSkuLbl")
            LblPathMenu.Text = rm.GetString("InventorySkuFormPathMenuLbl")
        End Using
    End Sub
#Region "Background Worker"
    ''' <summary>
    ''' Written in DoWork and read only in the completed handler, which runs after DoWork has
    ''' finished.
    ''' </summary>
    Private ListRange As List(Of TMT_GET_RESULTS_VL)
    Public Sub StartWorker1()
        ' A call while a load is still running does nothing, because RunWorkerAsync would throw on
        ' a busy worker.
        If BackgroundWorker1.IsBusy Then
        Else
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Errors are passed on and show up in the completed handler.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
                                        ByVal e As System.ComponentModel.DoWorkEventArgs) _
            Handles BackgroundWorker1.DoWork

        Try
            ' Runs off the UI thread, so no controls are touched here and the result is only
            ' stored for the completed handler.
            ListRange = ServiceReports.TmtGetResults()
        Catch
            Throw
        End Try

    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
                                      ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
            Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' If the load failed, the error is shown, the combo stays empty and Range keeps its
            ' default of 50.
            If e.Error IsNot Nothing Then
                ' Binding an empty typed list still creates the grid columns, so the styling below
                ' can find them by name.
                DataGridView1.DataSource = New List(Of VIN_INVENTORY_ITEMS_VO1)
                ApplyCustomStyleDG1()
                MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' DESCRIPTION is what the user sees, and CODE becomes the SelectedValue that Search
            ' copies into Range. An empty list makes setting index 0 throw, and the Catch below
            ' only writes a debug line.
            CmbFilterResults.DataSource = ListRange.ToArray
            CmbFilterResults.DisplayMember = "DESCRIPTION"
            CmbFilterResults.ValueMember = "CODE"
            CmbFilterResults.SelectedIndex = 0
            DataGridView1.DataSource = New List(Of VIN_INVENTORY_ITEMS_VO1)

            ApplyCustomStyleDG1()

        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        Finally
            ' Search is re-enabled and the cursor restored whether the load succeeded, failed or
            ' left early.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default

        End Try

    End Sub
#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub TlsPrintSku_Click(sender As Object, e As EventArgs) Handles TlsPrintSku.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' With full-row selection, the first selected row's bound item is the inventory record
            ' the view form is opened for.
            Dim SkuEdit As VIN_INVENTORY_ITEMS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            With New InventorySkuViewForm(ctx, SkuEdit)
                ' The view form opens as an MDI child of the same parent as this form.
                .MdiParent = ParentForm
                .Show()
            End With
        End If
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Every column is hidden first, so only the six columns named below are shown after
        ' styling.
        For Each dgCol As DataGridViewColumn In DataGridView1.Columns
            dgCol.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rm As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rm.GetString("InventoryItemsFormSkuLbl"), 130, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rm.GetString("InventoryItemsFormDescriptionLbl"), 360, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SLOTTING_CLASSIFICATION", rm.GetString("InventorySkuSlotClassificationLbl"), 120, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "LPI_QTY_BOOKED", rm.GetString("InventoryItemsQtyBookingLbl"), 120, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "LPI_QTY_AVAILABLE", rm.GetString("InventoryItemsQtyAvailableLbl"), 120, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "LPI_QTY", rm.GetString("InventoryItemsQtyTotalLbl"), 120, 6, True, Nothing)
        End Using
    End Sub
    Private Sub Search(Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            Dim SKU As String = Nothing
            Dim Sku2 As String = Nothing
            Dim Description As String = Nothing
            Dim EAN13 As String = Nothing
            Dim Classification As String = Nothing

            ' A blank or whitespace-only box leaves its filter as Nothing. A non-blank value is
            ' passed untrimmed.
            If TxtSku.Text.Trim <> "" Then SKU = TxtSku.Text
            If TxtSku2.Text.Trim <> "" Then Sku2 = TxtSku2.Text
            If TxtDescription.Text.Trim <> "" Then Description = TxtDescription.Text
            If TxtEan13.Text.Trim <> "" Then EAN13 = TxtEan13.Text
            If TxtClassification.Text.Trim <> "" Then Classification = TxtClassification.Text

            ' Range changes only when the combo has a value; otherwise the previous page size, 50
            ' by default, is kept.
            If CmbFilterResults.SelectedValue IsNot Nothing Then
                Range = CmbFilterResults.SelectedValue
            End If

            ' A new search or sort starts at the first row, while paging calls pass False to keep
            ' the current offset.
            If Initialize Then CurrentIndex = 0
            ' The glyph is saved so it can be written back onto the header after the grid is
            ' rebound and restyled.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' The order is the column name plus the enum name, for example "MAI_SKU Ascending". A
            ' None glyph falls into the Descending branch.
            Dim OrderBy = DataGridView1.Columns(SelectedColumnIndex).Name
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                OrderBy &= " " & SortOrder.Ascending.ToString
            Else
                OrderBy &= " " & SortOrder.Descending.ToString
            End If

            DataGridView1.DataSource = ServiceReports.VinInventoryItemsGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, SKU, Sku2, Description, EAN13, Classification, CurrentIndex, Range, OrderBy)
            ' The count uses the same filters as the page query, so it is the total of matching
            ' rows used for the label and the Next button.
            EstimatedRowCount = ServiceReports.VinInventoryItemsGetCountList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, SKU, Sku2, Description, EAN13, Classification, CurrentIndex, Range)
            ApplyCustomStyleDG1()
            InitializeNavigator()
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            Using rm As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            ' With no rows, the label reads "0-0", because Min(0 + 50, 0) is 0. Otherwise the
            ' start is one-based: offset 50, range 50 and count 120 give "51-100".
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, System.Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppRangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, System.Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppRangeLbl"), EstimatedRowCount)
            End If
            Using rm As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            ' Printing needs a selected row, so it is enabled only when the page has rows.
            If DataGridView1.Rows.Count > 0 Then
                TlsPrintSku.Enabled = True
                DataGridView1.Focus()

            Else
                TlsPrintSku.Enabled = False

            End If

        Catch ex As Exception

            ' An error from the service or the grid is shown to the user, and the Finally still
            ' restores the button and cursor.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Index of the last clicked header column; Search orders by it, starting with the first
    ''' column.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex

            ' An Ascending glyph becomes Descending, and any other state, including None, becomes
            ' Ascending, so the first click on a column sorts ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection =
                IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)

            Search(True)

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    ''' <summary>
    ''' Page size, zero-based offset of the current page, and total matching rows, where -1 means no
    ''' search has run yet.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    Private EstimatedRowCount As Long = -1
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        ' Next stays enabled while rows remain past this page: offset 50, range 50 and count 120
        ' give 120 > 100.
        BtnNextRange.Enabled = (EstimatedRowCount > CurrentIndex + Range)

        ' Before the first search nothing is shown in the range label.
        If EstimatedRowCount < 0 Then

        ElseIf EstimatedRowCount = 0 Then
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, System.Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
        ElseIf Range <> 0 Then
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, System.Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
        Else
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, EstimatedRowCount, Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' With no matching rows there is nothing to reload.
        If EstimatedRowCount = 0 Then Exit Sub
        Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Stepping back past the start clamps to the first page: offset 30 with range 50 goes to
        ' 0.
        If (CurrentIndex - Range) >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' On the last page the offset stays as it is, and Search reloads the same page.
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    Private Sub InventorySkuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Any exception is swallowed here; load errors from the worker reach the completed
            ' handler instead.
            StartWorker1()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtEan13.KeyUp, TxtDescription.KeyUp, TxtClassification.KeyUp, TxtSku2.KeyUp, TxtSku.KeyUp
        ' Pressing Enter in any of the five filter boxes starts a new search from the first row.
        If e.KeyValue = Keys.Enter Then Search(True)
    End Sub
End Class
