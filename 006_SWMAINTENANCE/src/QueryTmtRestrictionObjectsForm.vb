' Provides a paged, sortable query screen for restriction objects: the filters typed into text
' boxes and two combos go to IService, which returns one page of rows plus a total count. On load,
' a BackgroundWorker fetches the state and task-type lists off the UI thread, then binds them
' along with an empty grid whose columns are styled before any search runs. Search is the one
' routine that refreshes the grid. Paging buttons, header clicks, Enter in a filter box, a
' confirmed create/edit dialog and a delete all call it. CurrentIndex, Range, EstimatedRowCount
' and SelectedColumnIndex carry the paging and sort state between those calls.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Common.CommandTrees
Imports SW_MAINTENANCE.SW_MTCE_OBJECTS.ENTITY
Imports SW_MTCE_OBJECTS.ENTITY

Public Class QueryTmtRestrictionObjectsForm

    ''' <summary>
    ''' Security context received from the caller, handed on to the create/edit dialog and read for
    ''' the user name when deleting.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private Service As IService = New Service()

    ''' <summary>
    ''' The order matters: InitializeNavigator runs while EstimatedRowCount is still -1, so the
    ''' range label starts empty and the previous and next buttons start disabled (CurrentIndex is
    ''' 0, and -1 is not greater than 50).
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        ' Add any initialization after the InitializeComponent() call.
        SetResources()

        InitializeNavigator()

    End Sub

    Private Sub SetResources()

        ' The localized texts come from the resource file named by My.Resources.langFile; the set
        ' is opened and disposed on each use.
        Using SWResources As New ResXResourceSet(My.Resources.langFile)

            Me.Text = SWResources.GetString("TmtRestrictionObjectsNameFrm")
            LblTitle.Text = SWResources.GetString("TmtRestrictionObjectsTitleQueryLbl")


            'Boton del form
            BtnSearch.Text = SWResources.GetString("AppSearchBtn")

            'Labels panel header
            LblName.Text = SWResources.GetString("TmtRestrictionObjectsNameLbl")
            LblAlias.Text = SWResources.GetString("TmtRestrictionObjectsAliasLbl")
            LblDescription.Text = SWResources.GetString("TmtRestrictionObjectsDescriptionLbl")
            LblTaskType.Text = SWResources.GetString("TmtRestrictionObjectsTaskTypeLbl")
            LblState.Text = SWResources.GetString("TmtRestrictionObjectsStateLbl")

            'Labels detail header 
            TlsView.Text = SWResources.GetString("AppViewTls")
            TlsOpen.Text = SWResources.GetString("AppOpenTls")
            TlsNew.Text = SWResources.GetString("AppNewTls")
            TlsDelete.Text = SWResources.GetString("AppDeleteTls")

            'Path
            LblPathMenu.Text = SWResources.GetString("TmtRestrictionObjectsPathMenuLbl")

        End Using

    End Sub

    ''' <summary>
    ''' Runs only after the grid has been bound, because the columns it hides are those generated
    ''' from the bound item type.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        '<summary>Ocultamos las columnas ya que estas tienen que mostrarse 
        'segun configuracion de la base de datos o segun lo
        ' requiera la aplicacion </summary> 
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next
        DataGridView1.ReadOnly = True

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using SWResources As New ResXResourceSet(My.Resources.langFile)

            ' Only these five columns are configured through ApplyCustomStyleDColumn, each using
            ' the same resource key as its filter label so headers and filters read alike.
            ApplyCustomStyleDColumn(DataGridView1, "RSO_NAME", SWResources.GetString("TmtRestrictionObjectsNameLbl"), 120, 1, True, Nothing, False, False)
            ApplyCustomStyleDColumn(DataGridView1, "RSO_ALIAS", SWResources.GetString("TmtRestrictionObjectsAliasLbl"), 100, 2, True, Nothing, False, False)
            ApplyCustomStyleDColumn(DataGridView1, "RSO_DESCRIPTION", SWResources.GetString("TmtRestrictionObjectsDescriptionLbl"), 200, 3, True, Nothing, False, False)
            ApplyCustomStyleDColumn(DataGridView1, "TTT_NAME", SWResources.GetString("TmtRestrictionObjectsTaskTypeLbl"), 120, 4, True, Nothing, False, False)
            ApplyCustomStyleDColumn(DataGridView1, "RSO_STATE", SWResources.GetString("TmtRestrictionObjectsStateLbl"), 70, 5, True, Nothing, False, False)

        End Using

    End Sub

#Region "AsyncWork Objects"

    ''' <summary>
    ''' Controla la carga inicial de valores 
    ''' en los controles combos, listbox etc 
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Private StateTypes As List(Of ComboItemDto)
    Private TaskTypes As List(Of TMT_TASK_TYPES)

    ''' <summary>
    ''' The IsBusy check skips the call while a load is still running, because RunWorkerAsync throws
    ''' on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()

        If (BackgroundWorker1.IsBusy = True) Then

        Else
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it touches no controls and only fills the two list fields, which
    ''' RunWorkerCompleted reads back on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        '<summary>Transfiere los datos del formulario 
        ' para operar en el hilo de trabajo </summary>

        Try

            StateTypes = Me.Service.TlyStateTypes()
            TaskTypes = Me.Service.TmtTaskTypesGetByCList()

        Catch

            ' Rethrowing lets the BackgroundWorker capture the exception and hand it to
            ' RunWorkerCompleted as e.Error.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Aqui se debe rellenar los controles de la interface con los recursos obtenidos
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

        ' Any exception while binding is caught here, so the Finally block still re-enables the
        ' search button and restores the cursor set in the Load handler.
        Try

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            CmbTypeTask.DataSource = TaskTypes.ToArray
            CmbTypeTask.DisplayMember = "TTT_NAME"
            CmbTypeTask.ValueMember = "TTT_ID"
            CmbTypeTask.SelectedIndex = 0

            ' Binding an empty list generates the grid columns before the first search, and Search
            ' depends on them: it reads Columns(SelectedColumnIndex) to build the sort string.
            DataGridView1.DataSource = New List(Of VMT_RESTRICTION_OBJECTS_VO2)

            ApplyCustomStyleDG1()

        Catch

        Finally

            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()

        End Try

    End Sub

#End Region

    Private Sub LoadValuesForm()

        TlsOpen.Enabled = False
        TlsDelete.Enabled = False

    End Sub

    ''' <summary>
    ''' Disables the search button and open/delete until the worker has filled the combos; the
    ''' worker's completion handler turns searching back on.
    ''' </summary>
    Private Sub QueryTmtRestrictionAttributesForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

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

#Region "Buscar"


    ''' <summary>
    ''' CurrentIndex is the zero-based offset of the first row on the page, and Range is the page
    ''' size. EstimatedRowCount is the filtered total from the last search; -1 means no search has
    ''' run yet.
    ''' </summary>
    Private CurrentIndex As Long = 0
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
    Private Range As Long = 50
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Initialize set to True restarts at the first page, as used for new filters, sorts and edits.
    ''' Paging and refresh pass False to keep CurrentIndex.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)

        Dim Name As String = ""
        Dim [Alias] As String = ""
        Dim Description As String = ""
        Dim State As String = ""
        Dim TypeTask As Long = 0
        Dim Sort As String

        Try

            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            Name = TxtName.Text
            [Alias] = TxtAlias.Text
            Description = TxtDescription.Text
            ' SelectedValue comes from the ValueMember set at binding: TTT_ID for task types and
            ' Value for states.
            TypeTask = CmbTypeTask.SelectedValue
            State = CmbState.SelectedValue

            If (Initialize) Then
                CurrentIndex = 0
            End If

            ' The glyph is saved before rebinding and restored afterwards, so the header keeps
            ' showing the direction the rows were fetched in.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            Sort = DataGridView1.Columns(SelectedColumnIndex).Name

            ' SortOrder.ToString yields "Ascending" or "Descending", so a column named RSO_NAME
            ' gives "RSO_NAME Ascending". Any glyph other than Ascending, including None, sorts
            ' descending.
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Sort += " " + SortOrder.Ascending.ToString
            Else
                Sort += " " + SortOrder.Descending.ToString
            End If

            DataGridView1.DataSource = Me.Service.TmtRestrictionObjectsGetByFilter(CurrentIndex, Range, Sort, Name, [Alias], Description, TypeTask, State)

            ' The total comes from a separate count call with the same filters and drives the
            ' navigator. The row-count label below shows only the rows on the current page.
            EstimatedRowCount = Me.Service.TmtRestrictionObjectsGetCountByFilter(Name, [Alias], Description, TypeTask, State)

            Using SWResources As New ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = SWResources.GetString("AppRowCountLbl") & CStr(DataGridView1.RowCount)
            End Using

            ' Must follow the count call, because the navigator's buttons and label are computed
            ' from EstimatedRowCount and CurrentIndex.
            InitializeNavigator()

            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            ' Open and delete act on the selected row, so they are enabled only when the page has
            ' rows.
            If (DataGridView1.Rows.Count > 0) Then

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

#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try

            Search(True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click

        Try

            Dim F As New CreateEditTmtRestrictionObjectsForm(ctx, Util.ActionForm.CREATE, Nothing)

            If F.ShowDialog() = DialogResult.OK Then
                Search(True)
            End If
            F.Dispose()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click

        Try

            If DataGridView1.SelectedRows.Count > 0 Then

                ' Uses the first selected row's bound item, so the edit dialog receives the object
                ' shown in the grid.
                Dim Item As VMT_RESTRICTION_OBJECTS_VO2 = DataGridView1.SelectedRows(0).DataBoundItem

                Dim F As New CreateEditTmtRestrictionObjectsForm(ctx, Util.ActionForm.EDIT, Item)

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

            Using SWResources As New ResXResourceSet(My.Resources.langFile)
                If DataGridView1.SelectedRows.Count > 0 Then

                    Dim ConfirmDeletedAlert As String = SWResources.GetString("TmtRestrictionObjectsMsgBoxConfirmDeletedAlert")
                    Dim ConfirmAlert As String = SWResources.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert")

                    Dim DeletedAlert As String = SWResources.GetString("TmtRestrictionObjectsMsgBoxDeletedAlert")
                    Dim NotValidAlert As String = SWResources.GetString("TmtRestrictionObjectsMsgBoxNotValidAlert")

                    ' Deleting takes two steps: the service is asked whether the item may be
                    ' deleted, and only then is it deleted under the current user's name. The
                    ' search then restarts from the first page.
                    If MessageBox.Show(ConfirmDeletedAlert, ConfirmAlert, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        Dim Item As VMT_RESTRICTION_OBJECTS_VO2 = DataGridView1.SelectedRows(0).DataBoundItem
                        Dim Enabled As Boolean = Me.Service.TmtRestrictionObjectsEnabledToDeleted(Item.RSO_ID)

                        If Enabled Then
                            Me.Service.TmtRestrictionObjectsDelete(Item.RSO_ID, ctx.UserName)
                            Search(True)
                        Else
                            ' The DeletedAlert text is shown as the message and NotValidAlert as
                            ' the caption.
                            MessageBox.Show(DeletedAlert, NotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Error)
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

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try

            SelectedColumnIndex = e.ColumnIndex
            ' Toggles the clicked column: Ascending becomes Descending, and None or Descending
            ' becomes Ascending, so a first click on a column sorts ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)

        Catch ex As Exception

            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick

        SortDatagridView1(DataGridView1, sender, e)

    End Sub

    ''' <summary>
    ''' Worked example with 120 rows at CurrentIndex 50: the label reads "51-100 … 120", and both
    ''' previous and next are enabled because 120 &gt; 100. At CurrentIndex 100 it reads "101-120",
    ''' and next is disabled because 120 is not greater than 150.
    ''' </summary>
    Private Sub InitializeNavigator()

        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        BtnNextRange.Enabled = EstimatedRowCount > (CurrentIndex + Range)

        If EstimatedRowCount < 0 Then

        Else
            ' With no rows, the start is shown as CurrentIndex rather than +1, so the label reads
            ' "0-0" instead of "1-0".
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Re-runs the current page with the same offset. It is skipped when the last search found
    ''' nothing.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click

        If EstimatedRowCount = 0 Then Exit Sub

        Search(False)

    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click

        ' Steps back one page, clamping at 0. For example, 50 goes to 0, and a smaller offset also
        ' lands on 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If

        Search(False)

    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click

        ' Advances only when the next page's first offset is below the total. Otherwise the offset
        ' stays put and the current page is simply fetched again.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If

        Search(False)

    End Sub

    ''' <summary>
    ''' This handler is shared by all three filter text boxes, so pressing Enter in any of them
    ''' starts a search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtAlias.KeyUp, TxtDescription.KeyUp

        If e.KeyCode = Keys.Enter Then Search(True) 'enter/retorno

    End Sub


End Class
