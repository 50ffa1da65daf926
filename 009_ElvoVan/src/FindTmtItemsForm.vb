' Lets the user search items page by page and collect a list of them to return to the caller. On
' load, a background worker fetches the item types; its completion handler fills the type combo,
' binds empty lists to both grids so their columns exist, and turns on Search. Search reads the
' filters, the sort column and the page offset, asks ServiceOutbound for one page and the total
' count, and then refreshes the navigator buttons and label. Rows added from the result grid go
' into l and hItems; ShowDialog returns l when the form closes.
Imports TorreVo
Imports TorreVo.CCLUtilidades
Imports FensaLia

Public Class FindTmtItemsForm
	Private ctx As SecurityContext
	''' <summary>
	''' Items collected so far, in the order they were added; DgvAddedItem is rebound to a copy of
	''' this list after every change.
	''' </summary>
	Private l As New List(Of VMT_ITEMS_VO2)
	Private OwnerId As Long
	Private ServiceOutbound As IServiceOutbound = New ServiceOutbound()
	Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
	Dim ItemTypes As List(Of TMT_ITEM_TYPES_VL)
	''' <summary>
	''' Keyed by MAI_ID so an item added again, even from another page, is skipped; it must be kept
	''' in step with l.
	''' </summary>
	Dim hItems As New Hashtable
	''' <summary>
	''' Index of the result-grid column that Search sorts on; a column header click changes it.
	''' </summary>
	Dim SelectedColumnIndex As Integer = 0
	Dim SortGlyphDirection As System.Windows.Forms.SortOrder = Windows.Forms.SortOrder.None
	' navigator
	Private Range As Long = 50
	Private CurrentIndex As Long = 0
	''' <summary>
	''' Total matching rows from the last search; -1 until the first search, which makes
	''' InitializeNavigator leave the range label blank.
	''' </summary>
	Private EstimatedRowCount As Long = -1

	Sub New(ByRef _ctx As SecurityContext, ByRef _OwnerId As Long)
		' This call is required by the designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		Me.ctx = _ctx
		Me.OwnerId = _OwnerId
		' Runs after InitializeComponent because it writes to the designer-created controls.
		SetResources()

	End Sub
	Private Sub LoadValuesForm()
		Try
			LblRange.Text = ""
		Catch ex As Exception
			Throw
		End Try
	End Sub
	Private Sub FindTmtItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			Me.Cursor = Cursors.WaitCursor
			' Search stays disabled until RunWorkerCompleted has filled CmbTypeItem, because
			' Search reads its SelectedValue.
			Me.BtnSearch.Enabled = False
			LoadValuesForm()
			StartWorker1()
			Me.BtnSelect.Enabled = False
		Catch ex As Exception
			Throw ex
		Finally
			TxtSku.Focus()
		End Try
	End Sub
	Private Sub SetResources()
		Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
			Me.Text = rm.GetString("TmtItemsFindFrm")
			LblTitle.Text = rm.GetString("TmtItemsFindFrm")
			BtnSearch.Text = rm.GetString("AppSearchBtn")
			BtnSelect.Text = rm.GetString("AppSelectBtn")
			BtnCancel.Text = rm.GetString("AppCancelBtn")
			BtnAdd.Text = rm.GetString("AppAddToListBtn")
			BtnDeleted.Text = rm.GetString("AppDeleteBtn")
			LblItemToList.Text = rm.GetString("ItemToListLbl")
			LblTotal.Text = rm.GetString("AppTotalQtyLbl")
			LblSku.Text = rm.GetString("TmtItemsSkuLbl")
			LblSku2.Text = rm.GetString("TmtItemsSku2Lbl")
			LblDescription.Text = rm.GetString("TmtItemsDescriptionLbl")
			LblTypeItem.Text = rm.GetString("TmtItemsTypeItemLbl")
			LblPathMenu.Text = rm.GetString("TmtItemsFindPathMenuLbl")
		End Using
	End Sub
	Private Sub Search(ByVal Initialize As Boolean)
		Try
			' With Initialize True the query restarts at the first page; paging buttons pass False
			' to keep the offset they just set.
			Dim ItemType As Long = CmbTypeItem.SelectedValue
			If Initialize Then CurrentIndex = 0
			' The header glyph is saved here so it can be restored after the grid is rebound
			' below.
			SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
			Dim SortExpression As String = DataGridView1.Columns(SelectedColumnIndex).Name
			' Any glyph other than Ascending, including None, sorts descending; for example,
			' column MAI_SKU set to Ascending gives "MAI_SKU Ascending".
			If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending Then
				SortExpression &= " " & SortOrder.Ascending.ToString
			Else
				SortExpression &= " " & SortOrder.Descending.ToString
			End If
			' The page starts at CurrentIndex and holds up to Range rows; the count call below
			' uses the same filters without paging, so the navigator can tell how many pages
			' exist.
			DataGridView1.DataSource = ServiceOutbound.TmtItemsGetFilter(ctx.Owner.OWN_ID, CurrentIndex, Range, SortExpression, TxtSku.Text, TxtDescription.Text, ItemType, Nothing, Nothing, "N", TxtSku2.Text.Trim)
			EstimatedRowCount = ServiceOutbound.TmtItemsGetCountByFilter(ctx.Owner.OWN_ID, TxtSku.Text, TxtDescription.Text, ItemType, Nothing, Nothing, "N", TxtSku2.Text.Trim)

			Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
				TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
			End Using
			InitializeNavigator()
			' Puts back the saved direction so the header still shows the order the query used
			' after the rebind.
			DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
			If DataGridView1.Rows.Count > 0 Then
				BtnSelect.Enabled = True
			Else
				BtnSelect.Enabled = False
			End If
		Catch ex As Exception
			Throw
		End Try
	End Sub
	Private Sub ApplyCustomStyleDG1()
		For Each c As DataGridViewColumn In DataGridView1.Columns
			c.Visible = False
		Next

		DataGridView1.ReadOnly = True
		DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

		Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rm.GetString("TmtItemsSkuLbl"), 70, 1, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU2", rm.GetString("TmtItemsSku2Lbl"), 70, 2, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rm.GetString("TmtItemsDescriptionLbl"), 200, 3, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY", rm.GetString("VinLpnsVo1QtyLbl"), 80, 4, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY_BOOKING", rm.GetString("VinLpnsVo1QtyBookingLbl"), 110, 5, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY_AVAILABLE", rm.GetString("VinLpnsVo1QtyAvailbaleLbl"), 110, 6, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "UOM_PR_DESCRIPTION", rm.GetString("TmtItemsUomPrLbl"), 120, 7, True, Color.Empty)
			ApplyCustomStyleDColumn(DataGridView1, "MAI_STATE", rm.GetString("TmtItemsStateLbl"), 70, 8, True, Color.Empty)
		End Using
	End Sub
	Private Sub ApplyCustomStyleDG2()
		For Each c As DataGridViewColumn In DgvAddedItem.Columns
			c.Visible = False
		Next

		Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
			ApplyCustomStyleDColumn(DgvAddedItem, "MAI_SKU", rm.GetString("TmtItemsSkuLbl"), 70, 1, True, Color.Empty)
			ApplyCustomStyleDColumn(DgvAddedItem, "MAI_SKU2", rm.GetString("TmtItemsSku2Lbl"), 70, 2, True, Color.Empty)
			ApplyCustomStyleDColumn(DgvAddedItem, "MAI_DESCRIPTION", rm.GetString("TmtItemsDescriptionLbl"), 200, 3, True, Color.Empty)
			ApplyCustomStyleDColumn(DgvAddedItem, "MAI_QTY_AVAILABLE", rm.GetString("VinLpnsVo1QtyAvailbaleLbl"), 110, 4, False, Color.PaleGoldenrod)
			ApplyCustomStyleDColumn(DgvAddedItem, "UOM_PR_DESCRIPTION", rm.GetString("TmtItemsUomPrLbl"), 120, 5, True, Color.Empty)
		End Using
	End Sub
	Private Sub BtnCancel_Click(sender As Object, e As EventArgs)
		DialogResult = DialogResult.Cancel
		l = Nothing
		Me.Close()
	End Sub
	Private Sub BtnSearch_Click(sender As Object, e As EventArgs)
		Search(True)
	End Sub
	''' <summary>
	''' Skips the call if the worker is still running, since RunWorkerAsync cannot be started twice.
	''' </summary>
	Public Sub StartWorker1()
		If BackgroundWorker1.IsBusy Then
		Else
			BackgroundWorker1.RunWorkerAsync()
		End If
	End Sub
	Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
		Try
			' Runs on the worker thread and only stores the result; controls are touched in
			' RunWorkerCompleted, which runs on the UI thread.
			ItemTypes = ServiceOutbound.TmtItemTypesGetCList(ctx.Owner.OWN_ID)
		Catch
			Throw
		End Try
	End Sub
	Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
		Try
			' The worker's exception arrives here as e.Error and is rethrown on the UI thread.
			If e.Error IsNot Nothing Then Throw e.Error
			CmbTypeItem.DataSource = ItemTypes.ToArray
			CmbTypeItem.DisplayMember = "ITT_DESCRIPTION"
			CmbTypeItem.ValueMember = "ITT_ID"
			CmbTypeItem.SelectedIndex = 0

			' Each grid is bound to an empty typed list before it is styled, because
			' ApplyCustomStyleDColumn works on the columns that the binding generates.
			DataGridView1.DataSource = New List(Of VMT_ITEMS_VO2)
			ApplyCustomStyleDG1()
			DgvAddedItem.DataSource = New List(Of VMT_ITEMS_VO2)
			ApplyCustomStyleDG2()
		Catch ex As Exception
			Throw ex
		Finally
			Me.Cursor = Cursors.Default
			Me.BtnSearch.Enabled = True
			TxtSku.Focus()
		End Try
	End Sub
	Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
		If DataGridView1.SelectedRows.Count > 0 Then
			BtnSelect.Enabled = True
		Else
			BtnSelect.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Shows the form modally and returns l as it stands when the form closes; the DialogResult set
	''' by BtnSelect tells a confirmed selection apart from a plain close.
	''' </summary>
	Public Overloads Function ShowDialog() As List(Of VMT_ITEMS_VO2)
		MyBase.ShowDialog()
		Return l
	End Function
	Private Sub BtnCancel_Click_1(sender As Object, e As EventArgs) Handles BtnCancel.Click
		Me.Close()
	End Sub
	Private Sub BtnSearch_Click_1(sender As Object, e As EventArgs) Handles BtnSearch.Click
		Search(True)
	End Sub
	Private Sub ItemSelect()

	End Sub
	Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
		If DgvAddedItem.RowCount > 0 Then
			DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		End If
	End Sub
	''' <summary>
	''' Enter only searches once BtnSearch is enabled, which means the item types have loaded.
	''' </summary>
	Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp, TxtDescription.KeyUp, CmbTypeItem.KeyUp
		If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then Search(True)
	End Sub
	Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
		AddItemToList()
	End Sub
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Flips the clicked column's glyph: Ascending becomes Descending, while None or
            ' Descending becomes Ascending, so the first click on a column sorts ascending.
            ' Search(True) then reloads from the first page.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = CType(IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending), System.Windows.Forms.SortOrder)
            Search(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
	Private Sub InitializeNavigator()

		LblRange.Text = String.Empty
		' EstimatedRowCount greater than zero enables Refresh; so does -1, before any count is
		' known.
		BtnRefresh.Enabled = Not (EstimatedRowCount = 0)
		BtnPreviousRange.Enabled = Not (CurrentIndex = 0)
		' Example: CurrentIndex 50, Range 50, count 120 gives 120 > 100, so Next stays enabled; at
		' CurrentIndex 100 it is disabled, since 120 > 150 is false.
		BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

		If EstimatedRowCount >= 0 Then
			If EstimatedRowCount = 0 Then
				' With no rows the label reads "0-0 … 0" rather than starting at 1.
				LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
			Else
				' Converts the zero-based offset to one-based: CurrentIndex 50, Range 50, count
				' 120 shows "51-100 … 120"; the upper bound is capped by the count, so the last
				' page shows "101-120".
				LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
			End If
		End If
	End Sub
	Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
		If EstimatedRowCount = 0 Then Return
		Search(False)
	End Sub
	Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
		' Never moves below offset 0; if the step would go negative, the offset is clamped to 0
		' and the current first page is searched again.
		If CurrentIndex - Range >= 0 Then
			CurrentIndex -= Range
		Else
			BtnPreviousRange.Enabled = False
			CurrentIndex = 0
		End If
		Search(False)
	End Sub
	Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
		' Moves forward only while the next offset is still below the total; otherwise the same
		' page is reloaded and Next is turned off.
		If CurrentIndex + Range < EstimatedRowCount Then
			CurrentIndex += Range
		Else
			BtnNextRange.Enabled = False
		End If
		Search(False)
	End Sub
	Private Sub AddItemToList()
		If DataGridView1.SelectedRows.Count > 0 Then
			For Each row As DataGridViewRow In DataGridView1.SelectedRows
				Dim itemSelected As VMT_ITEMS_VO2 = CType(row.DataBoundItem, VMT_ITEMS_VO2)
				' Duplicate check by MAI_ID; the row's bound item itself is what goes into both l
				' and hItems.
				If Not hItems.Contains(itemSelected.MAI_ID) Then
					Dim itemSelected2 As VMT_ITEMS_VO2 = CType(row.DataBoundItem, VMT_ITEMS_VO2)
					l.Add(itemSelected2)
					hItems.Add(itemSelected.MAI_ID, itemSelected)
				End If
			Next
			' Rebound to a fresh array because an array copy does not reflect later changes to l.
			DgvAddedItem.DataSource = l.ToArray
			CountQty()
			Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
				TlsAddToList.Text = rm.GetString("AppRowCountLbl") & DgvAddedItem.RowCount
			End Using
		End If
	End Sub
	Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
		AddItemToList()
	End Sub
	Private Sub BtnDeleted_Click(sender As Object, e As EventArgs) Handles BtnDeleted.Click
		If DgvAddedItem.SelectedRows.Count > 0 Then
			For Each row As DataGridViewRow In DgvAddedItem.SelectedRows
				Dim itemSelected As VMT_ITEMS_VO2 = CType(row.DataBoundItem, VMT_ITEMS_VO2)
				' The item is removed from both collections so it can be added again later.
				hItems.Remove(itemSelected.MAI_ID)
				l.Remove(itemSelected)
			Next

			DgvAddedItem.DataSource = l.ToArray
			CountQty()
			Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
				TlsAddToList.Text = rm.GetString("AppRowCountLbl") & DgvAddedItem.RowCount
			End Using
		End If
	End Sub
	Private Sub CountQty()
		Try
			Dim QtyBooking As Decimal = 0
			For Each row As DataGridViewRow In DgvAddedItem.Rows
				' Empty cells add nothing; other values go through Decimal.Parse, so a value that
				' cannot be parsed throws out of this method.
				If row.Cells("MAI_QTY_AVAILABLE").Value Is Nothing Then
					QtyBooking = QtyBooking + 0
				Else
					QtyBooking = QtyBooking + Decimal.Parse(row.Cells("MAI_QTY_AVAILABLE").Value)
				End If
			Next
			' The total is the sum of MAI_QTY_AVAILABLE over all rows in the added-items grid, not
			' the result grid.
			LblTotalValue.Text = QtyBooking

		Catch ex As Exception
			Throw
		End Try
	End Sub
	''' <summary>
	''' Raised when an edited cell in DgvAddedItem cannot take the entered value; it shows a message
	''' and recomputes the total from the values the grid holds.
	''' </summary>
	Private Sub DgvAddedItem_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvAddedItem.DataError
		Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
			Dim row As DataGridViewRow = DgvAddedItem.Rows(e.RowIndex)
			MessageBox.Show(rm.GetString("TobOutboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
			e.Cancel = False
			CountQty()
		End Using
	End Sub
	''' <summary>
	''' Keeps the total current when the user edits a quantity in the added-items grid; errors are
	''' shown instead of being rethrown.
	''' </summary>
	Private Sub DgvAddedItem_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAddedItem.CellValueChanged
		Try
			CountQty()
		Catch ex As Exception
			TorreVo.CCLUtilidades.ShowError(ex.Message)
		End Try
	End Sub

End Class
