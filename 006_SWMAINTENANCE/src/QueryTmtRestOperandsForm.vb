' Implements a query screen that lists rest operands with filters, server-side paging and column
' sorting. Construction sets the captions and the initial pager state, and Load disables Search
' while a BackgroundWorker fetches the operand-type and state lists. Its completed handler fills
' both combo boxes, binds an empty grid and styles it, then re-enables Search. Search sends the
' filters, sort column, direction and page window to the service, binds the returned page and
' stores the total count. The pager, sort and create, open and delete actions all change the
' shared index and sort fields and then call Search again.
Imports System.Resources
Imports System.ComponentModel
Imports SW_MTCE_OBJECTS
Imports PrivaTo

Public Class QueryTmtRestOperandsForm
    ''' <summary>
    ''' Passed on to the create and edit form, and its UserName is sent with each delete.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Used from the worker thread in DoWork and from the UI thread everywhere else.
    ''' </summary>
    Dim Service As IService = New Service

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        SetResources()
        ' EstimatedRowCount is still -1 here, so Refresh is enabled, Previous and Next are
        ' disabled, and the range label stays empty.
        InitializeNavigator()

    End Sub
    Private Sub SetResources()

        Using res As New ResXResourceSet(My.Resources.langFile)
            Me.Text = res.GetString("TmtRestOperandsNameFrm")
            LblTitle.Text = res.GetString("TmtRestOperandsTitleQueryLbl")
            BtnSearch.Text = res.GetString("AppSearchBtn")
            LblName.Text = res.GetString("TmtRestOperandsNameLbl")
            LblAlias.Text = res.GetString("TmtRestOperandsAliasLbl")
            LblOperandType.Text = res.GetString("TmtOperandsRestOperandTypeLbl")
            LblState.Text = res.GetString("TmtRestOperandsStateLbl")
            LblDescription.Text = res.GetString("TmtRestOperandsDescriptionLbl")
            TlsView.Text = res.GetString("AppViewTls")
            TlsOpen.Text = res.GetString("AppOpenTls")
            TlsNew.Text = res.GetString("AppNewTls")
            TlsDelete.Text = res.GetString("AppDeleteTls")
            LblPathMenu.Text = res.GetString("TmtRestOperandsPathMenuLbl")
        End Using

    End Sub
    Private Sub ApplyCustomStyleDG1()

        ' Every column starts hidden, so this method shows only the columns named in the calls
        ' below.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res As New ResXResourceSet(My.Resources.langFile)

            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_NAME", res.GetString("TmtRestOperandsNameLbl"), 120, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_ALIAS", res.GetString("TmtRestOperandsAliasLbl"), 120, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_DESCRIPTION", res.GetString("TmtRestOperandsDescriptionLbl"), 180, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_STATE", res.GetString("TmtRestOperandsStateLbl"), 80, 5, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RAT_ALIAS", res.GetString("TmtRestOperandTypeAliasLbl"), 130, 6, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_ALIAS", res.GetString("TmtRestDataTypeAliasLbl"), 130, 7, True)
        End Using

    End Sub
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ' Start the background worker.
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second call during loading
        ' is ignored instead.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    ' Do some time-consuming work on this thread.
    Dim StateTypes As List(Of ComboItemDto)
    ''' <summary>
    ''' DoWork fills these on the worker thread, and RunWorkerCompleted reads them on the UI thread
    ''' only after DoWork has finished.
    ''' </summary>
    Dim OperandTypes As List(Of TMT_RESTRICTION_OPERANDTYPES)
    ''' <summary>
    ''' This runs off the UI thread, so it only fetches the lists. If either call fails, the error
    ''' is rethrown so the completed handler receives it in e.Error and reports it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            OperandTypes = Service.TmtRestOperandTypesGetCList()
            StateTypes = Service.TlyStateTypes()
        Catch
            Throw
        End Try

    End Sub

    ' The background worker completed. Display the result.
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try

            If e.Error IsNot Nothing Then Throw e.Error
            ' The combo is bound to an array copy of the fetched list.
            CmbOperandType.DataSource = OperandTypes.ToArray
            CmbOperandType.DisplayMember = "RAT_ALIAS"
            CmbOperandType.ValueMember = "RAT_ID"
            ' Setting SelectedIndex to 0 throws on an empty list. The Catch below reports it, and
            ' the Finally still re-enables Search.
            CmbOperandType.SelectedIndex = 0
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            ' Binding an empty list makes the grid create its columns before any search runs.
            ' Search looks up Columns(SelectedColumnIndex), so it depends on this step.
            DataGridView1.DataSource = New List(Of VMT_REST_OPERANDS_VO1)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try

    End Sub
    Private Sub LoadValuesForm()

        ' Open and Delete stay disabled until a search returns at least one row.
        TlsOpen.Enabled = False
        TlsDelete.Enabled = False

    End Sub
    ''' <summary>
    ''' Initialize True starts again from the first page. False keeps CurrentIndex, which the pager
    ''' and Refresh buttons rely on.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)

        Try
            Dim VName As String = ""
            Dim VAlias As String = ""
            Dim VDescription As String = ""
            Dim VState As String = ""
            Dim VRestrictionOTId As Long = 0

            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            VName = TxtName.Text
            VAlias = TxtAlias.Text
            VDescription = TxtDescription.Text
            ' A combo value of "0" means no filter, so VState stays "" and VRestrictionOTId stays
            ' 0.
            If CmbState.SelectedValue <> "0" Then
                VState = CmbState.SelectedValue
            End If
            If CmbOperandType.SelectedValue <> "0" Then
                VRestrictionOTId = CmbOperandType.SelectedValue
            End If

            If Initialize Then CurrentIndex = 0
            ' The glyph is saved before the grid is rebound and written back afterwards, so the
            ' header still shows the direction that was used.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            ' The column Name is sent as the sort key. For column ROP_NAME with an Ascending
            ' glyph, Order becomes "ROP_NAME Ascending". Any other glyph, None included, produces
            ' "Descending", so the first load sorts the first column descending.
            Dim Order As String = DataGridView1.Columns(SelectedColumnIndex).Name
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Order = Order + " " + SortOrder.Ascending.ToString
            Else
                Order = Order + " " + SortOrder.Descending.ToString
            End If
            ' This fetches one page of up to Range rows, starting at offset CurrentIndex.
            DataGridView1.DataSource = Service.TmtRestOperandsGetByFilter(CurrentIndex, Range, Order, VName, VAlias, VRestrictionOTId, VDescription, VState)

            ' The count uses the same filters as the page, and it drives the pager buttons and the
            ' range label.
            EstimatedRowCount = Service.TmtRestOperandsGetCountByFilter(VName, VAlias, VRestrictionOTId, VDescription, VState)

            Using res As New ResXResourceSet(My.Resources.langFile)
                ' RowCount here counts only the rows on the current page, not the total.
                TlsDgvCount.Text = res.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using
            InitializeNavigator()
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            ' Open and Delete act on the selected row, so they are enabled only when the page has
            ' rows.
            If DataGridView1.Rows.Count > 0 Then
                TlsOpen.Enabled = True
                TlsDelete.Enabled = True
                DataGridView1.Focus()
            Else
                TlsOpen.Enabled = False
                TlsDelete.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub
    Private Sub QueryTmtRestOperandsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Search stays disabled until the worker's completed handler re-enables it in its
            ' Finally block.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try

    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' Search catches and reports its own errors.
            Search(True)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click

        Try
            ' Nothing is passed as the item for a new record. The grid reloads from the first page
            ' only when the dialog returns OK.
            Dim F As New CreateEditTmtRestOperandsForm(ctx, Util.ActionForm.Create, Nothing)
            If F.ShowDialog = DialogResult.OK Then
                Search(True)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            F.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        End Try


    End Sub
    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click

        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' The grid uses full-row selection, so the first selected row's bound item is the
                ' record to edit.
                Dim Current As VMT_REST_OPERANDS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                Dim F As New CreateEditTmtRestOperandsForm(ctx, Util.ActionForm.Edit, Current)
                If F.ShowDialog = DialogResult.OK Then
                    Search(True)
                End If
                F.Dispose()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Using res As New ResXResourceSet(My.Resources.langFile)

                If DataGridView1.SelectedRows.Count > 0 Then
                    If MessageBox.Show(res.GetString("TmtRestOperandsMsgBoxConfirmDeletedAlert"), res.GetString("TmtRestOperandsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Dim Curr As VMT_REST_OPERANDS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                        ' Deletion goes ahead only when this call returns 0. Any other value shows
                        ' the not-valid message and leaves the record in place.
                        Dim rowDepAux As Long = Service.TmtRestOperandsEnabledToDeleted(Curr.ROP_ID)
                        If rowDepAux = 0 Then
                            Service.TmtRestOperandsDelete(Curr.ROP_ID, ctx.UserName)
                            MessageBox.Show(res.GetString("TmtRestOperandsDeletedAlert"), res.GetString("TmtRestOperandsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' After a delete, the list reloads from the first page.
                            Search(True)
                        Else
                            MessageBox.Show(res.GetString("TmtRestOperandsMsgBoxDeletedAlert"), res.GetString("TmtRestOperandsMsgBoxNotValidAlert"),
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#Region "Sort DatagridView1"
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try
            ' The clicked column becomes the sort column used by Search.
            SelectedColumnIndex = e.ColumnIndex

            ' The direction toggles on each click: Ascending becomes Descending, and None or
            ' Descending becomes Ascending. The first click on a column therefore sorts it
            ' ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection =
                IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                    SortOrder.Descending, SortOrder.Ascending)

            ' A new sort starts again from the first page.
            Search(True)

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error",
                     MessageBoxButtons.OK, MessageBoxIcon.Error,
                     MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
#End Region
#Region "PaginatorValuesDGV1"
    ''' <summary>
    ''' Range is the page size. CurrentIndex is the zero-based offset of the first row on the page.
    ''' An EstimatedRowCount of -1 means no count has been fetched yet.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    Private EstimatedRowCount As Long = -1

    Private Sub InitializeNavigator()

        LblRange.Text = String.Empty
        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        ' Next is enabled only when rows remain past this page. With a count of 120, an index of
        ' 50 gives 120 > 100, so Next is enabled. An index of 100 gives 120 > 150, which is false,
        ' so Next is disabled.
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        ' While the count is still -1, the label stays empty.
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                ' With no rows, the label reads "0-0 … 0" rather than starting at 1.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                              Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                ' Shows one-based positions. With an index of 100 and a count of 120, the label
                ' reads "101-120 … 120".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                              Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click

        ' Refresh reruns the current page with the current sort. It does nothing when the last
        ' count was zero.
        If EstimatedRowCount = 0 Then Exit Sub
        Search(False)

    End Sub
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click

        ' Stepping back is clamped at zero, so an index of 30 goes to 0 and not to -20.
        If CurrentIndex - Range < 0 Then
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        Else
            CurrentIndex -= Range
        End If
        Search(False)

    End Sub
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click

        ' Next advances only while rows remain past the current page. Otherwise it stays on the
        ' same page and reloads it.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)

    End Sub
#End Region
    ''' <summary>
    ''' Pressing Enter in any filter box or combo runs a fresh search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtDescription.KeyUp, CmbState.KeyUp,
                                                                        TxtAlias.KeyUp, CmbOperandType.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub
End Class
