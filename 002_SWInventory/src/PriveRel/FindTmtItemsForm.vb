' A modal dialog searches the items of one owner. Loading starts a background fetch of item types
' to fill the type combo. Each search then asks the inventory service for one page of at most
' Range rows, plus a total count for the same SKU, description and type filters. The fields
' holding the sort column, the page start CurrentIndex and the row count are shared by Search,
' InitializeNavigator, the header click and the paging buttons. The select button stores the
' picked rows, and the shadowing ShowDialog returns either the first picked row or, in
' multi-select mode, all of them.
Imports SWInventory
Imports FensaLia
Imports System.ComponentModel

Namespace Global.PriveRel
Public Class FindTmtItemsForm
    Private ctx As SecurityContext
    ''' <summary>
    ''' Single picked row returned by ShowDialog; the select button sets it and cancel clears it.
    ''' </summary>
    Private o As VMT_ITEMS_VO1
    Private Owner As TMT_OWNERS
    Private MultiSelect As Boolean
    ''' <summary>
    ''' Every selected row, returned instead of o when MultiSelect is set.
    ''' </summary>
    Private Selected As List(Of VMT_ITEMS_VO1)
    Private ServiceInventory As IServiceInventory = New ServiceInventory
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread and bound to the type combo only once the worker has completed.
    ''' </summary>
    Private ItemTypes As List(Of TMT_ITEM_TYPES_VL)
    ''' <summary>
    ''' Column whose header was last clicked; it starts at 0, so before any click the first grid
    ''' column sets the order.
    ''' </summary>
    Dim SelectedColumnIndex As Integer = 0
    Dim SortGlyphDirection As SortOrder = SortOrder.None
    ''' <summary>
    ''' Page size; Search passes it with CurrentIndex as the page start and length, and
    ''' InitializeNavigator uses both to work out the shown range.
    ''' </summary>
    Dim Range As Long = 50
    Dim CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no search has run yet, and while it is negative InitializeNavigator writes no range
    ''' label.
    ''' </summary>
    Dim EstimatedRowCount As Long = -1

    ''' <summary>
    ''' The owner must not be Nothing, because SetResources reads its name at once.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByRef _Owner As TMT_OWNERS)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        Owner = _Owner
        SetResources()
    End Sub

    ''' <summary>
    ''' Opened with the owner's id, the search lets several rows be picked, and ShowDialog returns
    ''' them as a List(Of VMT_ITEMS_VO1).
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal OwnerId As Long)
        ' Reuses the context's owner when its id matches, so the label shows a real name;
        ' otherwise a bare owner is built with only OWN_ID set, and the label beside the title
        ' shows "()".
        Me.New(_ctx, If(_ctx.Owner IsNot Nothing AndAlso _ctx.Owner.OWN_ID = OwnerId, _ctx.Owner, New TMT_OWNERS With {.OWN_ID = OwnerId}))
        MultiSelect = True
        ' The flag only changes what ShowDialog returns; the grid must also allow several rows to
        ' be selected.
        DataGridView1.MultiSelect = True
    End Sub

    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Name = rs.GetString("TmtItemsNameFrm")
            LblTitle.Text = rs.GetString("TmtItemsFindLbl")
            LblOwnerName.Text = String.Format("({0})", Owner.OWN_NAME)
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            BtnSelect.Text = rs.GetString("AppSelectBtn")
            BtnCancel.Text = rs.GetString("AppCancelBtn")
            LblSku.Text = rs.GetString("TmtItemsSkuLbl")
            LblDescription.Text = rs.GetString("TmtItemsDescriptionLbl")
            LblTypeItem.Text = rs.GetString("TmtItemsTypeItemLbl")
            LblPathMenu.Text = rs.GetString("TmtItemsFindPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        Try
            LblRange.Text = ""

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialize True resets to the first page for a new filter or sort; False keeps CurrentIndex,
    ''' as paging and refresh need.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Dim typeItem As Long
        Try
            ' SelectedValue holds the ITT_ID of the chosen type, because ValueMember is set when
            ' the worker completes.
            typeItem = CmbTypeItem.SelectedValue
            If Initialize Then
                CurrentIndex = 0
            End If

            ' The direction is kept here so it can be put back on the header after the grid is
            ' rebound below.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            'Parece que los signos ">" y "=" se convierten a texto plano
            'cuando el procedimiento se envía vía ws de serialización xml
            Dim strOrden As String = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any direction other than Ascending, including None, orders descending; after one
            ' click on the MAI_SKU header the toggle gives Ascending, so the text is "MAI_SKU
            ' Ascending".
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                strOrden = strOrden & " " & SortOrder.Ascending.ToString
            Else
                strOrden = strOrden & " " & SortOrder.Descending.ToString
            End If
            ' One page is fetched: up to Range rows starting at CurrentIndex. The count call below
            ' uses the same filters without paging, so the navigator knows the total.
            DataGridView1.DataSource = ServiceInventory.TmtItemsGetByFilter(Owner.OWN_ID, CurrentIndex, Range, strOrden, TxtSku.Text,
                                                               TxtDescription.Text, typeItem, 0D, "N", Nothing)
            EstimatedRowCount = ServiceInventory.TmtItemsGetCountByFilter(Owner.OWN_ID, TxtSku.Text, TxtDescription.Text, typeItem, 0D, "N", Nothing)

            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

                ' Shows the rows on the current page, not the total count.
                TlsDgvCount.Text = rs.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            Call InitializeNavigator()
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            ' An empty page leaves nothing to pick, so the select button is turned off.
            If DataGridView1.Rows.Count > 0 Then
                BtnSelect.Enabled = True
            Else
                BtnSelect.Enabled = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every column is hidden first; each call below then passes one named property column its
    ''' caption, width and a position from 1 to 10.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim col As DataGridViewColumn

        For Each col In DataGridView1.Columns
            col.Visible = False
        Next

        ' Rows are only picked, never edited, and whole-row selection is what SelectedRows in the
        ' select button relies on.
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rs.GetString("TmtItemsSkuLbl"), 90, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU2", rs.GetString("TmtItemsSku2Lbl"), 90, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rs.GetString("TmtItemsDescriptionLbl"), 180, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ITT_DESCRIPTION", rs.GetString("TmtItemsTypeItemLbl"), 110, 4, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_PR_DESCRIPTION", rs.GetString("TmtItemsUomPrNameLbl"), 110, 5, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_SC_DESCRIPTION", rs.GetString("TmtItemsUomScNameLbl"), 110, 6, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_TRACKING", rs.GetString("TmtItemsUomTrackingLbl"), 70, 7, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_INPUTS", rs.GetString("TmtItemsUomInputsLbl"), 70, 8, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_OUTPUTS", rs.GetString("TmtItemsUomOutputsLbl"), 70, 9, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_STATE", rs.GetString("TmtItemsStateLbl"), 60, 10, True)
        End Using
    End Sub

    ''' <summary>
    ''' A load already running is left alone, since RunWorkerAsync throws on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy = True Then
        Else
            BackgroundWorker1.RunWorkerAsync()

        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs off the UI thread, so it only stores the list; the owner id comes from the
            ' context, and controls are updated in RunWorkerCompleted.
            ItemTypes = ServiceInventory.TmtItemTypesGetCList(ctx.Owner.OWN_ID, Nothing)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Brings an exception from DoWork back onto the UI thread.
            If e.Error IsNot Nothing Then Throw e.Error
            ' Choosing index 0 makes sure Search always has a type value to read.
            CmbTypeItem.DataSource = ItemTypes.ToArray
            CmbTypeItem.DisplayMember = "ITT_DESCRIPTION"
            CmbTypeItem.ValueMember = "ITT_ID"
            CmbTypeItem.SelectedIndex = 0
            ' An empty typed list creates the columns so they can be styled before any search.
            DataGridView1.DataSource = New List(Of VMT_ITEMS_VO1)

            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            ' The Finally block turns search back on and restores the cursor even when loading
            ' fails.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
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

    Private Sub FindTmtItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search stays off and the wait cursor stays until the type list arrives.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            LoadValuesForm()
            StartWorker1()
            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shadows the base ShowDialog; returns Nothing unless a row was picked with the select button,
    ''' because o is only set there. Opened with an owner id it returns the picked rows as a list.
    ''' </summary>
    Public Function ShowDialog() As Object
        ' Blocks until the form closes by select, cancel or the window's close box.
        MyBase.ShowDialog()
        If MultiSelect Then Return Selected
        Return o
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Me.DialogResult = DialogResult.OK
        If (DataGridView1.SelectedRows.Count > 0) Then
            o = DataGridView1.SelectedRows(0).DataBoundItem
            ' Every selected row is cast back to its bound item, so the single and multi results
            ' come from the same selection.
            Selected = DataGridView1.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VMT_ITEMS_VO1)).ToList
            Me.Close()
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Call Search(True)

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        ' Clearing the earlier pick makes ShowDialog return Nothing in single-select mode.
        o = Nothing
        Me.Close()

    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex

            ' Ascending becomes Descending, and Descending or None becomes Ascending; the search
            ' then restarts from page one, and any error goes to a message box.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Call Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    ''' <summary>
    ''' With Range 50, CurrentIndex 50 and 120 rows, previous and next are both enabled (120 &gt;
    ''' 100) and the label reads "51-100 … 120". At CurrentIndex 100, next is disabled and the label
    ''' reads "101-120".
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        If EstimatedRowCount = 0 Then
            BtnRefresh.Enabled = False
        Else
            BtnRefresh.Enabled = True
        End If

        If CurrentIndex = 0 Then
            BtnPreviousRange.Enabled = False
        Else
            BtnPreviousRange.Enabled = True
        End If
        If EstimatedRowCount > CurrentIndex + Range Then
            BtnNextRange.Enabled = True
        Else
            BtnNextRange.Enabled = False
        End If


        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                ' With no rows, the start is not shifted by one, so the label reads "0-0" rather
                ' than "1-0".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If

    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Nothing to refresh when the last count was zero.
        If EstimatedRowCount = 0 Then Return
        Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Moves back one page and clamps at 0; from index 30 it goes to 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If

        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Moves ahead only when rows remain past this page; otherwise the same page is searched
        ' again.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' Enter in the SKU, the description or the type combo starts a fresh search from the first
    ''' page.
    ''' </summary>
    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbTypeItem.KeyUp, TxtDescription.KeyUp, TxtSku.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub
End Class
End Namespace
