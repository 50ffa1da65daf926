' A maximized query screen for restriction data types: the user filters by name, alias and a quote
' flag, and results come back from the service 50 rows at a time. Loading disables the search
' button and starts a background worker, whose completion binds an empty typed list so the grid
' has columns, styles them and re-enables searching. Search is the single path that reads the
' filters, the sort column and the page offset, queries rows and a total count, and then refreshes
' the count label, the page navigator and the Open/Delete buttons. New, edit, delete, header
' sorting and paging all end by calling Search.
Imports PrivaTo
Imports FensaLia
Public Class QueryTmtRestDataTypesForm

#Region "Declarations"
    ''' <summary>
    ''' Supplied by the constructor and passed to the create/edit form; its UserName is recorded
    ''' when a record is deleted.
    ''' </summary>
    Dim ctx As SecurityContext    'Context de seguridad
    Dim Service As IService = New Service()
#End Region

#Region "Declarations for BackgroundWorker1 (Work in Progress Warning)"
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Grid column index whose name and header glyph drive the ORDER argument of every search; it
    ''' starts at the first grid column and changes on a header click.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
#End Region

#Region "Navigation Declarations"
    ''' <summary>
    ''' Page size: the number of rows requested per search and the step used by the previous and
    ''' next buttons.
    ''' </summary>
    Dim Range As Long = 50
    ''' <summary>
    ''' Zero-based offset of the first row of the current page, sent to the service as the start
    ''' index.
    ''' </summary>
    Dim CurrentIndex As Long = 0
    ''' <summary>
    ''' Total from the last count query; -1 means no search has run yet, which keeps the range label
    ''' empty and the next button disabled.
    ''' </summary>
    Dim EstimatedRowCount As Long = -1
#End Region

#Region "Constructors"

    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx

        ' Assign user resources
        SetResources()

        ' Runs before any search, while the count is still -1, so previous and next start disabled
        ' and the range label starts blank.
        InitializeNavigator()

    End Sub

#End Region

#Region "User Functions"

    Private Sub SetResources()

        Using ResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)
            With ResourceSet
                Me.Text = .GetString("TmtRestDataTypesNameFrm")
                Me.LblTitle.Text = .GetString("TmtRestDataTypesTitleQueryLbl")
                Me.BtnSearch.Text = .GetString("AppSearchBtn")

                Me.LblName.Text = .GetString("TmtRestDataTypesNameLbl")
                Me.LblAlias.Text = .GetString("TmtRestDataTypesAliasLbl")
                Me.LblQuote.Text = .GetString("TmtRestDataTypesQuoteLbl")
                Me.ChkQuote.Text = .GetString("TmtRestDataTypesYesLbl")


                'Menu - Tools
                Me.TlsView.Text = .GetString("AppViewTls")
                Me.TlsOpen.Text = .GetString("AppOpenTls")
                Me.TlsNew.Text = .GetString("AppNewTls")
                Me.TlsDelete.Text = .GetString("AppDeleteTls")


                'PathMenu
                Me.LblPathMenu.Text = .GetString("TmtRestDataTypesPathMenuLbl")

            End With
        End Using

    End Sub

#End Region

#Region "DataGridView Functions"

    Private Sub ApplyCustomStyleDG1()

        ' All bound properties start hidden; only the three columns configured below are shown, in
        ' positions 1 to 3.
        For Each C As DataGridViewColumn In Me.DataGridView1.Columns
            C.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using ResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)
            With ResourceSet
                Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_NAME", .GetString("TmtRestDataTypesNameLbl"), 120, 1, True, Nothing, False, False)
                Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_ALIAS", .GetString("TmtRestDataTypesAliasLbl"), 100, 2, True, Nothing, False, False)
                Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_QUOTE", .GetString("TmtRestDataTypesQuoteLbl"), 200, 3, True, Nothing, False, False)
            End With
        End Using

    End Sub

#End Region

#Region "Main Tasks"


    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second request while busy is
        ' ignored.
        If Me.BackgroundWorker1.IsBusy = True Then

        Else
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Do time-consuming work on this thread. Don't touch WinForms UI from this thread. 
        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'Background procces has finished

        Try
            ' Binding an empty typed list creates the grid columns before any data is fetched, so
            ' Search can read Columns(SelectedColumnIndex) on the first click.
            Me.DataGridView1.DataSource = New List(Of TMT_RESTRICTION_DATATYPES)
            ApplyCustomStyleDG1()
        Catch ex As Exception

        Finally
            ' Undoes the disabled button and wait cursor set in the Load handler.
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            Me.TxtName.Focus()

        End Try


    End Sub

    Private Sub LoadValuesForm()

        ' No rows exist yet, so Open and Delete stay off until a search returns at least one row.
        Me.TlsOpen.Enabled = False
        Me.TlsDelete.Enabled = False

    End Sub

    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Dim Name As String = ""
            Dim [Alias] As String = ""
            Dim Quote As String = ""

            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            Name = Me.TxtName.Text
            [Alias] = Me.TxtAlias.Text
            ' A checked box filters with "Y"; an unchecked box sends an empty string.
            Quote = IIf(Me.ChkQuote.Checked = True, "Y", "")

            ' A new search (button, header click, or after create/edit/delete) returns to the
            ' first page; refresh and paging keep the current offset.
            If Initialize = True Then CurrentIndex = 0

            ' The header glyph is saved before the data source is replaced and is written back
            ' afterwards, so the header keeps showing the order that was just used.
            Me.SortGlyphDirection = Me.DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            Dim Order As String = Me.DataGridView1.Columns(SelectedColumnIndex).Name

            ' Only an Ascending glyph gives ascending order; None and Descending both give "
            ' Descending", e.g. "RDT_NAME Descending" before any header has been clicked.
            If Me.DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Order &= " " & SortOrder.Ascending.ToString
            Else
                Order &= " " & SortOrder.Descending.ToString
            End If

            Me.DataGridView1.DataSource = Service.TmtRestDataTypesGetByFilter(CurrentIndex, Range, Order, Name, [Alias], Quote)

            ' The count uses the same filters without offset or order, so the navigator can tell
            ' how many pages exist.
            Me.EstimatedRowCount = Service.TmtRestDataTypesGetCountByFilter(Name, [Alias], Quote)


            Using Resources As New Resources.ResXResourceSet(My.Resources.langFile)

                ' Shows the rows on the current page, at most Range, not the filtered total.
                Me.TlsDgvCount.Text = Resources.GetString("AppRowCountLbl") & Me.DataGridView1.RowCount

            End Using

            InitializeNavigator()

            Me.DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            If Me.DataGridView1.Rows.Count > 0 Then
                Me.TlsOpen.Enabled = True
                Me.TlsDelete.Enabled = True
                Me.DataGridView1.Focus()
            Else
                Me.TlsOpen.Enabled = False
                Me.TlsDelete.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                                        MessageBoxDefaultButton.Button1)



        Finally
            Me.Cursor = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try

    End Sub

    Private Sub QueryTmtRestDataTypesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            ' Cargamos los datos del formulario.
            LoadValuesForm()

            ' Completion of the worker, not this handler, re-enables the search button and
            ' restores the cursor.
            Me.StartWorker1()

        Catch ex As Exception

            Throw

        Finally
            Me.TxtName.Focus()
        End Try
    End Sub


#End Region

#Region "Tools"

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        Try
            Dim Frm As New CreateEditTmtRestDataTypesForm(ctx, Util.ActionForm.CREATE, Nothing)

            If Frm.ShowDialog = DialogResult.OK Then
                ' After a successful save the list reloads from the first page so the new record
                ' can appear.
                Search(True)
            End If
            Frm.Dispose()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error,
                                        MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' Uses the first selected row's bound object; the grid is full-row select, so this
                ' is the clicked record.
                Dim Item As TMT_RESTRICTION_DATATYPES = DataGridView1.SelectedRows(0).DataBoundItem

                Dim Frm As New CreateEditTmtRestDataTypesForm(ctx, Util.ActionForm.Edit, Item)

                If Frm.ShowDialog = DialogResult.OK Then
                    Search(True)
                End If
                Frm.Dispose()

            End If

        Catch ex As Exception

            Throw

        End Try
    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Using Resources As New Resources.ResXResourceSet(My.Resources.langFile)

                If DataGridView1.SelectedRows.Count > 0 Then

                    ' Nothing is deleted unless the user answers Yes.
                    If MessageBox.Show(Resources.GetString("TmtRestDataTypesMsgBoxConfirmDeletedAlert"), Resources.GetString("TmtRestDataTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        Dim Item As TMT_RESTRICTION_DATATYPES = DataGridView1.SelectedRows(0).DataBoundItem

                        ' The service is asked first whether this ID may be deleted; if not, an
                        ' explanatory message is shown and no delete call is made.
                        If Service.TmtRestDataTypesEnabledToDeleted(Item.RDT_ID) = True Then

                            ' The current user's name goes with the delete, and the list then
                            ' reloads from the first page.
                            Service.TmtRestDataTypesDelete(Item.RDT_ID, ctx.UserName)
                            Search(True)

                        Else

                            MessageBox.Show(Resources.GetString("TmtRestDataTypesMsgBoxDeletedAlert"), Resources.GetString("TmtRestDataTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)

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

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try

            SelectedColumnIndex = e.ColumnIndex
            ' Any glyph other than Ascending becomes Ascending, so the first click on a column
            ' sorts ascending and each later click flips the direction.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

#End Region

#Region "Navigation"

    Private Sub InitializeNavigator()
        'base our label on initial selected tab
        Me.LblRange.Text = String.Empty

        'base our enable/disable state on the record count
        Me.BtnRefresh.Enabled = (Me.EstimatedRowCount <> 0)
        ' Previous is on whenever the view is past the first row.
        Me.BtnPreviousRange.Enabled = (Me.CurrentIndex <> 0)
        ' Next needs rows beyond the current page, e.g. with 120 rows at offset 50, 120 > 100 so
        ' next stays on; at offset 100, 120 > 150 is false.
        Me.BtnNextRange.Enabled = Me.EstimatedRowCount > Me.CurrentIndex + Me.Range

        'set our range label, but only if we have an accurate count. Not neccessary on queries where COUNT(*) is slow                    
        If Me.EstimatedRowCount >= 0 Then
            ' With no matches the label reads "0-0 … 0" rather than starting at 1.
            If Me.EstimatedRowCount = 0 Then
                Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", _
                        Me.CurrentIndex, _
                        Math.Min((Me.CurrentIndex + Me.Range), Me.EstimatedRowCount), _
                        Util.GetResxMessage("TmtItemsVo1RangeLbl"), _
                        Me.EstimatedRowCount)
            Else
                ' Shows a one-based range capped at the total, e.g. offset 100 of 120 rows gives
                ' "101-120 … 120".
                Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", _
                        (Me.CurrentIndex + 1), _
                        Math.Min((Me.CurrentIndex + Me.Range), Me.EstimatedRowCount), _
                        Util.GetResxMessage("TmtItemsVo1RangeLbl"), _
                        Me.EstimatedRowCount)
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Refresh re-runs the query at the current offset; it does nothing once a search has
        ' returned zero rows.
        If Me.EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page, or to the first page if a full step would go negative, e.g. from
        ' offset 30 the offset becomes 0; the query runs in both cases.
        If Me.CurrentIndex - Me.Range >= 0 Then
            Me.CurrentIndex -= Me.Range
        Else
            Me.BtnPreviousRange.Enabled = False
            Me.CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Advances only if the next offset is still within the total; otherwise the button is
        ' disabled and the same page is loaded again.
        If Me.CurrentIndex + Me.Range < Me.EstimatedRowCount Then
            Me.CurrentIndex += Me.Range
        Else
            Me.BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub
#End Region

End Class
