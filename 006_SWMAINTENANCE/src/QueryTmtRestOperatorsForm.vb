' Drives a search screen for restriction operator records, with filters, server-side paging,
' column sorting and open, new and delete actions. On load, a background worker fetches the state
' list, binds it to the state combo and styles the grid, and only then re-enables searching. Every
' search reads the filter controls and the current page and sort, then asks the service for one
' page of rows and for the total count. The form-level fields for page position, sort column and
' total count are shared by the search, sort and navigator handlers, which all finish by calling
' Search.
Imports FensaLia
Imports PrivaTo

Imports System.ComponentModel
Imports SW_MTCE_OBJECTS.DTOs
Imports SW_MTCE_OBJECTS.Repos
Imports SW_MTCE_OBJECTS.Services
Imports SW_MTCE_OBJECTS.Models

Public Class QueryTmtRestOperatorsForm
    ''' <summary>
    ''' Security context received from the caller; it is handed on to the create/edit dialog and
    ''' supplies the user name recorded on delete.
    ''' </summary>
    Private ctx As SecurityContext
    Private Service As IService = New Service


#Region "Constructor"
    ''' <summary>
    ''' The constructor runs InitializeNavigator before any search, so the navigator starts from the
    ''' initial field values. With EstimatedRowCount at -1, the range label stays empty, Refresh is
    ''' enabled and Next is disabled.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized

        ctx = _ctx

        SetResources()

        InitializeNavigator()

    End Sub
#End Region


#Region "Form"
    Private Sub SetResources()

        Using resourceSet = New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
            Me.Text = resourceSet.GetString("TmtRestOperatorsFrm")
            Me.LblTitle.Text = resourceSet.GetString("TmtRestOperatorsTitleQueryLbl")
            Me.BtnSearch.Text = resourceSet.GetString("AppSearchBtn")


            ' Rename form controls
            Me.LblName.Text = resourceSet.GetString("TmtRestOperatorsNameLbl")
            Me.LblAlias.Text = resourceSet.GetString("TmtRestOperatorsAliasLbl")
            Me.LblState.Text = resourceSet.GetString("TmtRestOperatorsStateLbl")
            Me.LblHasOperand.Text = resourceSet.GetString("TmtRestOperatorsHasOperandLbl")
            Me.ChkHasOperand.Text = resourceSet.GetString("TmtRestOperatorsHasOperandYesLbl")

            Me.TlsView.Text = resourceSet.GetString("AppViewTls")
            Me.TlsOpen.Text = resourceSet.GetString("AppOpenTls")
            Me.TlsNew.Text = resourceSet.GetString("AppNewTls")
            Me.TlsDelete.Text = resourceSet.GetString("AppDeleteTls")

            Me.LblPathMenu.Text = resourceSet.GetString("TmtRestOperatorsPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Called only after the grid is bound. It hides every generated column and then shows and
    ''' labels only the four columns it names, with the positions passed in.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        'Quitar la visibilidad de todas las columnas
        For Each C As DataGridViewColumn In DataGridView1.Columns
            C.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using resourceSet = New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)

            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_NAME", resourceSet.GetString("TmtRestOperatorsNameLbl"), 120, 1, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_ALIAS", resourceSet.GetString("TmtRestOperatorsAliasLbl"), 120, 2, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_HASOPERAND", resourceSet.GetString("TmtRestOperatorsHasOperandLbl"), 120, 4, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_STATE", resourceSet.GetString("TmtRestOperatorsStateLbl"), 120, 5, True, Nothing, False, False)
        End Using

    End Sub

    ''' <summary>
    ''' Created with the form; StartWorker1 ignores a request while a previous run is still busy.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()

            ' work on another thread, leaving this thread free
        End If
    End Sub

    ''' <summary>
    ''' Filled on the worker thread and read on the UI thread in RunWorkerCompleted, which runs only
    ''' after DoWork has finished.
    ''' </summary>
    Dim StateTypes As List(Of ComboItemDto)

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object,
      ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork

        Try

            ' If this call throws, the rethrown exception reaches RunWorkerCompleted as e.Error
            ' and StateTypes stays Nothing.
            StateTypes = Service.TlyStateTypes

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(
      ByVal sender As Object,
      ByVal e As RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted

        ' When DoWork failed, StateTypes.ToArray throws. The catch below then shows e.Error's
        ' message, the original failure, rather than the secondary exception.
        Try


            ' work on UI thread
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            ' Selects the first state item, whose value Search treats as "no state filter" when it
            ' is "0".
            CmbState.SelectedIndex = 0

            ' workaround
            DataGridView1.DataSource = New List(Of TMT_RESTRICTION_OPERATORS)
            ' The empty list bound just above gives the grid the columns of
            ' TMT_RESTRICTION_OPERATORS, so styling and the sort-column lookup in Search have
            ' columns to work on before the first real search.
            ApplyCustomStyleDG1()


        Catch ex As Exception
            MessageBox.Show(If(e.Error, ex).Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs even on failure, undoing the disabled button and wait cursor set in the Load
            ' handler.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default

            TxtName.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Open and Delete stay disabled until a search returns at least one row.
    ''' </summary>
    Private Sub LoadValuesForm()

        'Make sure we don't open this view if there is nothing to load
        TlsOpen.Enabled = False
        TlsDelete.Enabled = False

    End Sub

    ''' <summary>
    ''' Initialize = True restarts at the first page, as new searches, sorting and returns from
    ''' dialogs do. False keeps CurrentIndex, as refresh and paging do.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try

            Dim Name As String = ""
            Dim [Alias] As String = ""
            Dim HasOperand As String = ""
            Dim State As String = ""

            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            Name = TxtName.Text
            [Alias] = TxtAlias.Text
            ' The operand filter is either "Y" or empty; an unchecked box does not filter for
            ' records without an operand.
            HasOperand = IIf(ChkHasOperand.Checked, "Y", "")
            ' Any state value other than "0" becomes the filter; "0" leaves State empty.
            If CmbState.SelectedValue <> "0" Then State = CmbState.SelectedValue

            If Initialize Then CurrentIndex = 0

            'Save the current sort order...see below
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' Get sort order
            Dim OrderBy = DataGridView1.Columns(SelectedColumnIndex).Name
            ' The sort text is the column name plus the enum name, for example "ROP_NAME
            ' Ascending". Any direction other than Ascending, including None, is sent as
            ' Descending.
            If (DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                OrderBy += " " & SortOrder.Ascending.ToString
            Else
                OrderBy += " " & SortOrder.Descending.ToString
            End If

            ' Get Records
            DataGridView1.DataSource = Service.TmtRestOperatorsGetByFilter(CurrentIndex, Range, OrderBy, Name, [Alias], HasOperand, State)

            ' Get Count
            EstimatedRowCount = Service.TmtRestOperatorsGetCountByFilter(Name, [Alias], HasOperand, State)


            Using resourceSet = New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
                ' This shows the number of rows on the current page, at most Range, not the total
                ' from the count query.
                TlsDgvCount.Text = resourceSet.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            ' Redraws the range label and the Previous, Next and Refresh buttons from the new
            ' CurrentIndex and EstimatedRowCount.
            InitializeNavigator()


            'Resore current sort order...see above
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            'Disables controls if you don,t have records
            If DataGridView1.Rows.Count > 0 Then
                TlsOpen.Enabled = True
                TlsDelete.Enabled = True
                DataGridView1.Focus()
            Else
                TlsOpen.Enabled = False
                TlsDelete.Enabled = False
            End If


        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        Try


            ' The dialog opens in add mode with no element. A re-search runs only when it returns
            ' OK, so a cancelled dialog leaves the grid as it was.
            Dim RSearchForm = New CreateEditTmtRestOperatorsForm(ctx, TorreVo.PublicValues.ActionForm.AddAction, Nothing)

            If RSearchForm.ShowDialog() = DialogResult.OK Then
                ' get the records agains...

                Search(True)
            End If

        Catch ex As Exception
            Debug.WriteLine("" & ex.Message)
        End Try
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        Try

            If DataGridView1.SelectedRows.Count > 0 Then

                ' Uses only the first selected row. The row's bound item is the record object that
                ' the grid was bound to.
                Dim element As TMT_RESTRICTION_OPERATORS = DataGridView1.SelectedRows(0).DataBoundItem

                Dim RSearchForm = New CreateEditTmtRestOperatorsForm(ctx, TorreVo.PublicValues.ActionForm.EditAction, element)

                If RSearchForm.ShowDialog() = DialogResult.OK Then
                    Search(True)
                End If
            End If

        Catch ex As Exception
            Debug.WriteLine("" & ex.Message)
        End Try

    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Using resourceSet = New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)

                If DataGridView1.SelectedRows.Count > 0 Then
                    If MessageBox.Show(resourceSet.GetString("TmtRestOperatorsMsgBoxConfirmDeletedAlert"), resourceSet.GetString("TmtRestOperatorsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Dim element As TMT_RESTRICTION_OPERATORS = DataGridView1.SelectedRows(0).DataBoundItem

                        Dim result As Long
                        ' The delete runs only when this check returns 0. Any other value shows
                        ' the not-valid message and leaves the record in place.
                        result = Service.TmtRestOperatorsEnabledToDeleted(element.ROP_ID)

                        If result = 0 Then
                            Service.TmtRestOperatorsDelete(element.ROP_ID, ctx.UserName)

                            MessageBox.Show(resourceSet.GetString("TmtRestOperatorsDeletedAlert"), resourceSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Search(True)
                        Else
                            MessageBox.Show(resourceSet.GetString("TmtRestOperatorsMsgBoxDeletedAlert"), resourceSet.GetString("TmtRestAttributesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    End If
                End If

            End Using


        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Sort"
    ''' <summary>
    ''' Index of the column whose header was clicked last. It starts at 0, so the first search
    ''' orders by the grid's first column.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Holds the glyph across the rebinding in Search, so the direction shown after the search is
    ''' the one that was requested.
    ''' </summary>
    Private SortGlyphDirection As System.Windows.Forms.SortOrder = SortOrder.None

    Private Sub SortDatagridView1(ByRef DGV As DataGridView,
       ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)

        Try

            SelectedColumnIndex = e.ColumnIndex

            ' Toggles the direction. Ascending becomes Descending, and None or Descending becomes
            ' Ascending, so the first click on a column sorts it ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection =
               IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                   SortOrder.Descending, SortOrder.Ascending)

            Search(True)

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object,
                                      ByVal e As DataGridViewCellMouseEventArgs) _
                                      Handles DataGridView1.ColumnHeaderMouseClick

        SortDatagridView1(DataGridView1, sender, e)

    End Sub
#End Region

#Region "Navigator"

    ''' <summary>
    ''' Page size passed to the service. Paging steps CurrentIndex by this amount.
    ''' </summary>
    Private Range As Int64 = 50

    Private CurrentIndex As Int64 = 0 ' Starts at Zero
    ''' <summary>
    ''' -1 means no count has been fetched yet. The navigator leaves the range label empty until a
    ''' search sets a real count.
    ''' </summary>
    Private EstimatedRowCount As Int64 = -1

    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        ' Example with Range 50: at CurrentIndex 50 with a count of 120, 120 > 100, so Next is
        ' enabled; at CurrentIndex 100 it is disabled.
        BtnNextRange.Enabled = (EstimatedRowCount > (CurrentIndex + Range))

        ' Example: CurrentIndex 50, count 120 shows "51-100 … 120"; CurrentIndex 100 shows
        ' "101-120". For a count of 0 the zero-based start is shown, giving "0-0".
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                    CurrentIndex,
                    Math.Min(CurrentIndex + Range, EstimatedRowCount),
                    Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                    EstimatedRowCount
                )
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                    CurrentIndex + 1,
                    Math.Min(CurrentIndex + Range, EstimatedRowCount),
                    Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                    EstimatedRowCount
                )
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Re-runs the current page with the same filters and sort, but not once a search has
        ' returned a count of zero.
        If EstimatedRowCount <> 0 Then Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Example with Range 50: from CurrentIndex 30 the subtraction would go negative, so the
        ' index is clamped to 0 and the button disabled. The search still runs.
        If (CurrentIndex - Range >= 0) Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' At the last page the index is left unchanged and only the button is disabled, so the
        ' same page is fetched again.
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search(True)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the name, alias and state controls; Enter in any of them starts a new
    ''' search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtAlias.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub

    Private Sub QueryTmtRestOperatorsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Searching stays disabled and the cursor busy until the worker finishes loading
            ' states, because Search needs the bound combo and grid columns.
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


End Class
