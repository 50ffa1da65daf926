''' <summary>
''' Lets the user filter, sort, page through and delete restriction operand types, opening a
''' separate create/edit form for new or selected rows. On load, search stays disabled while a
''' background worker fetches the lookups; the completion handler binds the data type and state
''' combos, gives the grid its columns, then re-enables search. Each search reads the filter
''' controls, the stored sort column and glyph and the paging fields, asks Service for one page and
''' a total count, and redraws the navigator from them. Sorting, paging, Enter in a filter box and a
''' successful create, edit or delete all end in Search.
''' </summary>
Public Class QueryTmtRestOperandTypesForm

#Region "Variables"

    ''' <summary>
    ''' Session context handed to the create/edit form, whose UserName is sent with each delete.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext

    Dim Service As IService = New Service()

    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled in DoWork and read in the completion handler; each list stays Nothing until its load
    ''' succeeds.
    ''' </summary>
    Dim StateTypes As List(Of ComboItemDto)

    Dim Objects As List(Of TMT_RESTRICTION_OBJECTS)
    Dim DataTypes As List(Of TMT_RESTRICTION_DATATYPES)

    ''' <summary>
    ''' Column that drives the ORDER BY text; 0 until a header is clicked, and kept across later
    ''' searches.
    ''' </summary>
    Dim SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Carries the header glyph across the rebind in Search, which saves it before setting
    ''' DataSource and writes it back after.
    ''' </summary>
    Dim SortGlyphDirection As SortOrder = SortOrder.None

#End Region

#Region "Inicializa"
    ''' <summary>
    ''' Runs InitializeNavigator before any count exists: with EstimatedRowCount at -1 the range
    ''' label stays empty, Previous and Next are off and Refresh is on.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.WindowState = FormWindowState.Maximized
        ' token con informacion de la sesion
        Me.ctx = _ctx

        'cargar el idioma
        SetResources()
        InitializeNavigator()
    End Sub

    Private Sub SetResources()
        Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = res.GetString("TmtRestOperandTypesNameFrm")

            Me.LblTitle.Text = res.GetString("TmtRestOperandTypesTitleQueryLbl")

            Me.BtnSearch.Text = res.GetString("AppSearchBtn")
            Me.LblDataType.Text = res.GetString("TmtRestOperandTypesDatTypeLbl")
            Me.LblAlias.Text = res.GetString("TmtRestOperandTypesAliasLbl")
            Me.LblState.Text = res.GetString("TmtRestOperandTypesStateLbl")
            Me.LblIsConstant.Text = res.GetString("TmtRestOperandTypesConstantLbl")

            Me.TlsView.Text = res.GetString("AppViewTls")
            Me.TlsOpen.Text = res.GetString("AppOpenTls")
            Me.TlsNew.Text = res.GetString("AppNewTls")
            Me.TlsDelete.Text = res.GetString("AppDeleteTls")

            Me.LblPathMenu.Text = res.GetString("TmtRestOperandTypesPathMenuLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()

        ' Every generated column is hidden first, so only the five handed to
        ' Util.ApplyCustomStyleDColumn below can be shown; any other property of the bound type
        ' stays out of view.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RAT_ALIAS", res.GetString("TmtRestOperandTypesAliasLbl"), 100, 1, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RAT_IS_CONSTANT", res.GetString("TmtRestOperandTypesIsContantLbl"), 90, 2, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RAT_STATE", res.GetString("TmtRestOperandTypesStateLbl"), 80, 3, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_NAME", res.GetString("TmtRestAttributeNameLbl"), 100, 4, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RDT_ALIAS", res.GetString("TmtResAttributeAliasLbl"), 120, 5, True, Nothing, False, False)
        End Using

    End Sub
#End Region

#Region "BackgroundWorker"

    ' Starts the form's BackgroundWorker by calling RunWorkerAsync.
    Public Sub StartWorker1()
        ' Start the asynchronous operation.
        If BackgroundWorker1.IsBusy = True Then
        Else
            ' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a
            ' second call during loading is skipped.
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundWorker1.DoWork

        ' If a load fails, its list stays Nothing and ToArray in the completed handler throws;
        ' that handler reports the load's error, which reaches it as e.Error.
        Try
            Me.Objects = Service.TmtRestrictionObjectsGetCList(0)
            Me.DataTypes = Service.TmtRestDataTypesGetCList()
            Me.StateTypes = Service.TlyStateTypes()
        Catch
            Throw
        End Try


    End Sub 'BackgroundWorker1_DoWork

    ' This event handler updates the UI when the 
    ' BackgroundWorker raises the RunWorkerCompleted event.
    Private Sub BackgroundWorker1_RunWorkerCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.CmbDataType.DataSource = Me.DataTypes.ToArray
            Me.CmbDataType.DisplayMember = "RDT_ALIAS"
            Me.CmbDataType.ValueMember = "RDT_ID"

            ' Selecting index 0 on an empty list throws, which lands in the catch below; Search
            ' treats a selected value of "0" as no filter.
            Me.CmbDataType.SelectedIndex = 0


            Me.CmbState.DataSource = Me.StateTypes.ToArray
            Me.CmbState.DisplayMember = "Display"
            Me.CmbState.ValueMember = "Value"

            Me.CmbState.SelectedIndex = 0

            ' An empty typed list makes the grid create columns for VMT_REST_OPERANDTYPES_VO1 now,
            ' so the styling below and the column lookup in Search find them before any search has
            ' run.
            DataGridView1.DataSource = New List(Of VMT_REST_OPERANDTYPES_VO1)

            ApplyCustomStyleDG1()

        Catch ex As Exception
            ' A worker failure arrives as e.Error and is preferred; otherwise the message comes
            ' from the binding step's own exception.
            MessageBox.Show(If(e.Error, ex).Message)
        Finally
            ' Being in Finally, this re-enables the search button that Load disabled even when
            ' binding failed.
            BtnSearch.Enabled = True

            Me.Cursor = Cursors.Default
            Me.CmbDataType.Focus()

        End Try
    End Sub 'BackgroundWorker1_RunWorkerCompleted

#End Region

#Region "Methods"

    Private Sub LoadValuesForm()
        ' Open and Delete act on a selected row, so they stay off until a search returns rows.
        TlsOpen.Enabled = False
        TlsDelete.Enabled = False


    End Sub

    Private Sub Search(Initialize As Boolean)

        Try

            Dim alias_ As String = "", isconstant = "", state As String = "", datatype As Long = 0

            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            alias_ = TxtAlias.Text
            ' Only a checked box filters, sending "Y"; unchecked sends an empty string, which is
            ' the same value as no filter.
            isconstant = IIf(ChkConstant.Checked, "Y", "")
            ' A SelectedValue of "0" leaves state empty, meaning no state filter; the comparison
            ' is late-bound against the combo's Value member.
            If CmbState.SelectedValue <> "0" Then
                state = CmbState.SelectedValue
            End If

            If CmbDataType.SelectedValue <> "0" Then
                datatype = CmbDataType.SelectedValue
            End If

            ' True for a new query (button, Enter, sort, after create, edit or delete) so results
            ' restart at the first page; paging and Refresh pass False to keep CurrentIndex.
            If Initialize Then
                CurrentIndex = 0
            End If

            ' The glyph is saved before the rebind and restored after it, so the arrow shown
            ' matches the order just requested.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' ORDER BY text is the column Name plus the enum name, e.g. one click on RAT_ALIAS
            ' gives "RAT_ALIAS Ascending"; a glyph of None, as column 0 has on the first search,
            ' is sent as Descending.
            Dim orderBy As String = DataGridView1.Columns(SelectedColumnIndex).Name
            If (DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                orderBy = orderBy &
                " " & SortOrder.Ascending.ToString
            Else
                orderBy = orderBy &
                " " & SortOrder.Descending.ToString
            End If


            ' Fetches one page: CurrentIndex is the zero-based start and Range the size, so 100
            ' and 50 ask for rows 101 to 150.
            DataGridView1.DataSource = Service.TmtRestOperandTypesGetByFilter(CurrentIndex, Range, orderBy, datatype, alias_, isconstant, state)

            ' Total under the same filters, used by InitializeNavigator; the count call takes the
            ' data type as text.
            EstimatedRowCount = Service.TmtRestOperandTypesGetCountByFilter(datatype.ToString, alias_, isconstant, state)

            Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Shows the rows on the current page, at most Range, not the total from the count
                ' call.
                TlsDgvCount.Text = res.GetString("AppRowCountLbl") & DataGridView1.RowCount.ToString
            End Using

            ' Must follow the count so the buttons and range label reflect the new total and
            ' CurrentIndex.
            InitializeNavigator()

            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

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
#End Region

#Region "Form"

    Private Sub QueryTmtRestOperandTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            LoadValuesForm()

            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            CmbDataType.Focus()
        End Try
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click

        Try
            'la vista mantenimiento del grupo
            Dim headerMto As CreateEditTmtRestOperandTypesForm = New CreateEditTmtRestOperandTypesForm(ctx, Util.ActionForm.Create, Nothing)

            ' Only an OK result re-runs the search from page one; cancelling leaves the grid as it
            ' was.
            If (headerMto.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Search(True)
            End If
        Catch ex As Exception
            ' Errors here only reach the debug output; the user sees no message.
            Debug.WriteLine("" & ex.Message)
        End Try
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click

        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' DataBoundItem is the VMT_REST_OPERANDTYPES_VO1 behind the first selected row,
                ' passed to the edit form.
                Dim entity As VMT_REST_OPERANDTYPES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                Dim headerMto As CreateEditTmtRestOperandTypesForm = New CreateEditTmtRestOperandTypesForm(ctx, Util.ActionForm.Edit, entity)

                If (headerMto.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    Search(True)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If DataGridView1.SelectedRows.Count > 0 Then
                    If MessageBox.Show(res.GetString("TmtRestOperandTypesMsgBoxConfirmDeletedAlert"),
                                   res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then

                        Dim entity As VMT_REST_OPERANDTYPES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                        ' A result of 0 allows the delete; 1 and 2 pick two different refusal
                        ' messages, and any other value shows nothing and deletes nothing.
                        Dim validatingdeleted As Long = Service.TmtRestOperandTypesEnabledToDeleted(entity.RAT_ID)

                        If validatingdeleted = 0 Then
                            Service.TmtRestOperandTypesDelete(entity.RAT_ID, ctx.UserName)
                            MessageBox.Show(res.GetString("TmtRestOperandTypesDeletedAlert"),
                                        res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                            ' Reloads from page one so the removed row disappears and the count
                            ' and navigator are recomputed.
                            Search(True)
                        Else
                            Select Case validatingdeleted

                                Case 1
                                    MessageBox.Show(res.GetString("TmtRestOperandTypes1MsgBoxDeletedAlert"),
                                                    res.GetString("TmtRestOperandTypesMsgBoxNotValidAlert"),
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error)

                                Case 2
                                    MessageBox.Show(res.GetString("TmtRestOperandTypes2MsgBoxDeletedAlert"),
                                                    res.GetString("TmtRestOperandTypes2MsgBoxNotValidAlert"),
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error)
                            End Select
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

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search(True)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "DG"

    'ordena los resultados obtenidos por las cabeceras de las columnas
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try
            ' The clicked column becomes the sort column for this and every later search.
            SelectedColumnIndex = e.ColumnIndex

            ' Ascending becomes Descending, while None or Descending becomes Ascending, so the
            ' first click on a column sorts ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
#End Region

#Region "Next Previous"

    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        ' With Range 50, EstimatedRowCount 120 and CurrentIndex 100 give Previous on, Next off
        ' (120 > 150 is false) and the label "101-120 <label> 120".
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        BtnNextRange.Enabled = (EstimatedRowCount > (CurrentIndex + Range))
        ' A count of -1, the value before any search, leaves the label empty.
        If EstimatedRowCount >= 0 Then
            ' With no matches the start is not shifted by one, so the label reads "0-0 … 0" rather
            ' than "1-0".
            If (EstimatedRowCount = 0) Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If

        End If

    End Sub
    ''' <summary>
    ''' -1 marks that no count has been fetched yet; Search replaces it with the service total.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
    ''' <summary>
    ''' Page size sent to the service and the step used by Previous and Next.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Re-runs the current page with the same filters, skipped when the last count was 0.
        If EstimatedRowCount <> 0 Then Search(False)

    End Sub
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page, e.g. 100 to 50; a start short of a full page clamps to 0. Search
        ' runs in both cases.
        If (CurrentIndex - Range) >= 0 Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Moves forward only while the next start is below the total, e.g. 50 to 100 with 120
        ' rows; otherwise the same page is fetched again.
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Enter in any of the three filter controls runs a fresh search from page one.
    ''' </summary>
    Private Sub TxtAlias_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAlias.KeyUp, CmbState.KeyUp, CmbDataType.KeyUp

        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub

#End Region

End Class
