' Windows Forms dialog that searches a depot's owner records by uid, name and state, shows one
' page of them at a time in a read-only grid, and lets the user pick, create or edit one. On load,
' a background worker fetches the state types. When it completes, it fills the state combo, binds
' an empty list, styles the grid and enables Search. Each search reads the filter controls and the
' current sort column, then asks the service for one page starting at CurrentIndex and for the
' total count, and refreshes the navigator. The paging and sort fields are shared by the search,
' sort and navigation handlers.
Imports System.ComponentModel
Imports TorreVo.BRIVIVIAUtilidades

Public Class FindTmtOwnerCEForm

    ''' <summary>
    ''' Security context from the caller; its depot name is shown in the title area, and it is
    ''' handed on to the create/edit form.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Receives the bound item of the selected grid row when Select is pressed.
    ''' </summary>
    Private o As TMT_OWNERS
    ''' <summary>
    ''' Becomes True once a create or edit dialog returns OK; the ShowDialog overload returns it.
    ''' </summary>
    Private Result As Boolean
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        ' ctx must already be assigned here, because the depot label reads ctx.Depot.
        SetResources()
        Result = False
        ' EstimatedRowCount is still -1, so the range label stays empty and Previous and Next
        ' start disabled.
        InitializeNavigator()
    End Sub

    Private Sub SetResources()
        ' Every caption comes from the language resource file; only the depot name is built from
        ' data.
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtOwnersNameFrm")
            LblTitle.Text = rm.GetString("TmtOwnersFindLbl")
            LblDepotName.Text = "(" + ctx.Depot.DPT_NAME + ")"
            BtnCreate.Text = rm.GetString("AppCreateBtn")
            BtnEdit.Text = rm.GetString("AppEditBtn")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")

            LblUid.Text = rm.GetString("TmtOwnersUidLbl")
            LblName.Text = rm.GetString("TmtOwnersNameLbl")
            LblState.Text = rm.GetString("TmtOwnersStateLbl")


            LblPathMenu.Text = rm.GetString("TmtOwnersFindPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Zero-based offset of the first row requested from the service; Range is the page size.
    ''' </summary>
    Private CurrentIndex As Long = 0
    Private Range As Long = 50
    ''' <summary>
    ''' -1 means no search has run yet; InitializeNavigator then leaves the range label blank.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Initialize True restarts at the first page (new filter or sort); False keeps CurrentIndex
    ''' for paging and refresh.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)

        Try
            Dim uid As String = TxtUid.Text
            Dim nombre As String = TxtName.Text
            Dim state As String = Me.CmbState.SelectedValue

            If Initialize Then
                CurrentIndex = 0
            End If

            ' The sort glyph is saved here and written back after the grid is rebound, so the
            ' indicator stays on the sorted column.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' Builds "<column name> Ascending" or "<column name> Descending", for example
            ' "OWN_NAME Ascending"; any glyph other than Ascending, including None, sends
            ' Descending.
            Dim sortString As String = DataGridView1.Columns(SelectedColumnIndex).Name

            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sortString = sortString & " " & SortOrder.Ascending.ToString
            Else
                sortString = sortString & " " & SortOrder.Descending.ToString
            End If

            'Call service.
            Dim list As List(Of VMT_OWNERS_VO1) = Me.ServiceMaintenance.TmtOwnersGetByFilter(CurrentIndex, Range, sortString, nombre, Nothing, uid, state)
            ' The service returns at most Range rows starting at CurrentIndex; the second filter
            ' argument is passed as Nothing here and in the count call.
            DataGridView1.DataSource = list

            ' The total count for the same filters drives the range label and the Next button.
            EstimatedRowCount = Me.ServiceMaintenance.TmtOwnersGetCountByFilter(nombre, Nothing, uid, state)

            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                ' Shows the rows on the current page, not the total count.
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            InitializeNavigator()

            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            ' Select is only usable when a row is selected; focus moves to the grid so the
            ' keyboard can pick a row.
            If (DataGridView1.SelectedRows.Count > 0) Then
                BtnSelect.Enabled = True
                DataGridView1.Focus()
            Else
                BtnSelect.Enabled = False
            End If

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Hides every generated column, then shows only uid, name and state, with localized headers,
    ''' widths and display order.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        Dim column As DataGridViewColumn

        For Each column In DataGridView1.Columns
            column.Visible = False
        Next

        Dim BkColor As Color
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_UID", rm.GetString("TmtOwnersUidLbl"), 70, 1, True, BkColor)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_NAME", rm.GetString("TmtOwnersNameFieldLbl"), 200, 2, True, BkColor)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_STATE", rm.GetString("TmtOwnersStateLbl"), 70, 3, True, BkColor)
        End Using

    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary> Start the work on the background thread. </summary>
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second start is ignored.
        If Me.BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary> Do the work on the background thread. </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            ' Runs off the UI thread; the list is kept in a field and read by the completion
            ' handler on the UI thread, and an exception here reaches it as e.Error.
            StateTypes = Me.ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        Finally
        End Try

    End Sub

    ''' <summary> Display the result when the background work completes. </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try

            ' Rethrows on the UI thread any failure from DoWork.
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If

            ' The first state entry is selected, and its CODE becomes the state filter for Search.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' An empty list is bound so the grid has columns for ApplyCustomStyleDG1 to style
            ' before any search.
            DataGridView1.DataSource = New List(Of VMT_OWNERS_VO1)

            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            ' Runs even on failure: undoes the disabled Search and wait cursor set in Load.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtUid.Focus()
        End Try

    End Sub


    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If (DataGridView1.SelectedRows.Count > 0) Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Close()
    End Sub


    ''' <summary>
    ''' Returns Result, not the dialog result: True if any create or edit was confirmed while the
    ''' dialog was open, whichever button closed it.
    ''' </summary>
    Public Overloads Function ShowDialog() As Boolean
        MyBase.ShowDialog()

        Return Result
    End Function

    Private Sub FindTmtOwnerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ' Search stays disabled until the state list is loaded, because Search reads
            ' CmbState.SelectedValue.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    Private Sub BtnSelect_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelect.Click
        ' The dialog result is OK before the check; the dialog closes only when a row is selected,
        ' after its bound item is stored.
        DialogResult = DialogResult.OK

        If (DataGridView1.SelectedRows.Count > 0) Then

            o = DataGridView1.SelectedRows(0).DataBoundItem
            Close()
        End If
    End Sub

    Private Sub BtnCreate_Click(sender As System.Object, e As System.EventArgs) Handles BtnCreate.Click
        Try
            ' Nothing as the third argument means there is no existing owner to edit; on OK the
            ' list is searched again from the first page.
            Dim NewTmtOwnerCEForm As New CreateEditTmtOwnersForm(ctx, Util.ActionForm.CREAR, Nothing)

            If (NewTmtOwnerCEForm.ShowDialog() = DialogResult.OK) Then
                Result = True
                Search(True)

            End If
        Catch ex As Exception
            ' Errors from the create dialog are shown to the user instead of propagating.
            Debug.WriteLine("" & ex.Message)
            ShowError(ex)
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        If (DataGridView1.SelectedRows.Count > 0) Then
            ' The selected row's bound owner is passed to the edit form; on OK the search restarts
            ' at the first page.
            Dim TmtOwnerToEdit As VMT_OWNERS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            Dim EditTmtOwnerCEForm As New CreateEditTmtOwnersForm(ctx, Util.ActionForm.EDITAR, TmtOwnerToEdit)

            If (EditTmtOwnerCEForm.ShowDialog() = DialogResult.OK) Then
                Result = True
                Search(True)
            End If
        End If

    End Sub

#Region "Sort"

    ''' <summary>
    ''' Column 0 is the sort key until a header is clicked.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Toggles the glyph: Ascending becomes Descending, and None or Descending becomes
            ' Ascending; then the search restarts at offset 0.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

#End Region

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

#Region "Navigator"

    ''' <summary>
    ''' Example: CurrentIndex 50, Range 50, count 120 gives "51-100 … 120", with Previous enabled
    ''' and Next enabled because 120 &gt; 100.
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        BtnNextRange.Enabled = EstimatedRowCount > (CurrentIndex + Range)

        If EstimatedRowCount < 0 Then
            Return
        End If

        ' With no rows, the label reads "0-0 … 0" rather than starting at 1.
        If EstimatedRowCount = 0 Then
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
        Else
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Reruns the current page with the same filters; skipped when the last count was zero.
        If EstimatedRowCount = 0 Then
            Return
        End If

        Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page, for example 100 to 50; if that would go below 0, it clamps to 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range 'se determina el valor desde que se va a tomaar los n registros.
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If

        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        ' Advances only while rows remain beyond the next offset; otherwise the same page is
        ' reloaded and Next is disabled.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range 'se determina el valor desde que se va a tomaar los n registros.
        Else
            BtnNextRange.Enabled = False
        End If

        Search(False)
    End Sub
#End Region

    Private Sub TxtUid_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyUp, TxtUid.KeyUp, CmbState.KeyUp
        ' Enter in the uid, name or state field starts a new search, but only once Search has been
        ' enabled after loading.
        If e.KeyCode = System.Windows.Forms.Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub

End Class
