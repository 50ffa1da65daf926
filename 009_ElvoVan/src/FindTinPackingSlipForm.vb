' Searches outbound packing slips for the current owner and depot and returns the ones the user
' picks, either the selected row or every ticked row. On load a BackgroundWorker fetches the state
' types; its completion handler binds them to the state combo, binds an empty list to the grid,
' builds the columns and only then re-enables Search. Search reads the filter boxes, the sort
' column and the page window (CurrentIndex, Range), fetches one page plus a total count, then
' refreshes the navigator buttons and range label. PackingSlipSelect fills l, which the shadowed
' ShowDialog returns once the modal loop ends.
Imports System.ComponentModel
Imports System.Resources
Imports TorreVo.CCLUtilidades

Public Class FindTinPackingSlipForm
#Region "Variables"
    ''' <summary>
    ''' Its Owner.OWN_ID and Depot.DPT_ID scope both the page query and the count query in Search.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Result handed back by ShowDialog; it stays Nothing unless PackingSlipSelect ran.
    ''' </summary>
    Private l As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
    ''' <summary>
    ''' When True, a check column and a header "select all" checkbox are added, and selection
    ''' collects ticked rows instead of the selected row.
    ''' </summary>
    Dim MultiSelect As Boolean
    ''' <summary>
    ''' State code preselected in the combo once the state types are bound.
    ''' </summary>
    Dim State As String
    Private ckBox As New CheckBox
#End Region

#Region "Initialization"
    ''' <summary>
    ''' MultiSelect and State are stored here but only read later, from the load path and the
    ''' worker's completion, so they are set in time.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Optional ByVal State As String = Nothing, Optional MultiSelect As Boolean = False)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
        Me.MultiSelect = MultiSelect
        Me.State = State
    End Sub

    Private Sub SetResources()
        Using rsxfile As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rsxfile.GetString("FindTobPackingSlipFrmLbl")
            LblTitle.Text = rsxfile.GetString("FindTobPackingSlipTitleLbl")
            BtnSearch.Text = rsxfile.GetString("AppSearchBtn")
            BtnClose.Text = rsxfile.GetString("AppCloseBtn")
            BtnSelect.Text = rsxfile.GetString("AppSelectBtn")
            LblPackingSlipId.Text = rsxfile.GetString("QueryTobPackingSlipPackingSlipIdLbl")
            LblPackingSlipDate.Text = rsxfile.GetString("QueryTobPackingSlipPackingSlipDateLbl")
            LblOrderId.Text = rsxfile.GetString("QueryTobPackingSlipOrderIdLbl")
            LblState.Text = rsxfile.GetString("QueryTobPackingSlipStateLbl")
            LblDocument.Text = rsxfile.GetString("TobOutboundTasksOrderLbl")
            LblPurchaseOrder.Text = rsxfile.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblProcessId.Text = rsxfile.GetString("TobPackingSlipProcessIdLbl")

            LblPathMenu.Text = rsxfile.GetString("FindTobPackingSlipPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs once, after an empty typed list has been bound, so the grid already holds one column
    ''' per property of the item type.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        ' Clean columns
        For Each column As DataGridViewColumn In DataGridView1.Columns
            ' Every bound column starts hidden, and the styling calls below act on the listed
            ' names only.
            column.Visible = False
        Next


        If MultiSelect Then

            ckBox.Checked = False
            ' Row index -1 addresses the header cell, and this runs before the Chk column is
            ' added, so column 0 is still the first bound column.
            Dim rect As Rectangle = DataGridView1.GetCellDisplayRectangle(0, -1, True)
            rect.Location = New Point(CType((DataGridView1.Columns(0).Width / 2) - rect.Width, Integer), 4)
            ckBox.Size = New Size(16, 16)
            ckBox.Location = rect.Location
            AddHandler ckBox.CheckedChanged, AddressOf ckBox_CheckedChanged
            ' Adding the checkbox as a child of the grid lets it draw over the header area.
            DataGridView1.Controls.Add(ckBox)

            ' Add new columns

            Dim column As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
            ' Unbound column named "Chk", read by PackingSlipSelect and ckBox_CheckedChanged;
            ' DisplayIndex 0 shows it first while the styled columns below get the numbers 1 to
            ' 11.
            DataGridView1.Columns.Add(column)
            column.HeaderText = ""
            column.Name = "Chk"
            column.Width = 40
            column.DisplayIndex = 0

        End If

        ' Full-row selection fills SelectedRows when any cell is clicked, which the single-select
        ' path of PackingSlipSelect reads.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rsxfile As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_ID", rsxfile.GetString("QueryTobPackingSlipPackingSlipIdLbl"), 80, 1)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_ORDER_ID", rsxfile.GetString("QueryTobPackingSlipOrderIdLbl"), 80, 2)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBT_DESCRIPTION", rsxfile.GetString("QueryTobPackingSlipOrderTypeLbl"), 200, 3)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_DATE", rsxfile.GetString("QueryTobPackingSlipPackingSlipDateLbl"), 100, 4)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_ISSUER", rsxfile.GetString("QueryTobPackingSlipIssuerLbl"), 160, 5)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_RECEIVER", rsxfile.GetString("QueryTobPackingSlipreceiverLbl"), 160, 6)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_STATE", rsxfile.GetString("QueryTobPackingSlipStateLbl"), 60, 7)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_CREATED_BY", rsxfile.GetString("AudCreatedByLbl"), 100, 8)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_CREATED_ON", rsxfile.GetString("AudCreatedOnLbl"), 120, 9)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_MODIFIED_BY", rsxfile.GetString("AudModifiedByLbl"), 100, 10)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TPS_MODIFIED_ON", rsxfile.GetString("AudModifiedOnLbl"), 130, 11)
        End Using
    End Sub
#End Region

#Region "Background Worker"
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread and bound to the combo on the UI thread in RunWorkerCompleted.
    ''' </summary>
    Dim StateTypes As List(Of TMT_STATE_TYPES_VL)
    ''' <summary>
    ''' Column used for the sort expression; it is changed only by a header click and defaults to
    ''' the first column.
    ''' </summary>
    Dim SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Holds the header glyph across the rebinding in Search so it can be put back afterwards.
    ''' </summary>
    Dim SortGlyphDirection As SortOrder = SortOrder.None

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second call while busy is
        ' ignored.
        If BackgroundWorker1.IsBusy <> True Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs on the worker thread, so no control is touched here. If the call fails,
            ' the error is passed on to RunWorkerCompleted through e.Error.
            StateTypes = ServiceOutbound.TmtGetStatesPackingSlip()

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so binding controls here is allowed.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                ShowError(e.Error)
                ' An empty list replaces the failed result so ToArray below has something to bind.
                StateTypes = New List(Of TMT_STATE_TYPES_VL)
            End If
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            If Not State Is Nothing Then
                CmbState.SelectedValue = State
            Else
                CmbState.SelectedValue = ""
            End If

            ' An empty typed list gives the grid its columns without a query, so
            ' ApplyCustomStyleDG1 and later Search can index them.
            DataGridView1.DataSource = New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
            ApplyCustomStyleDG1()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Undoes what the Load handler set, even if binding failed.
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
#End Region

#Region "Search"

    ''' <summary>
    ''' Sets every row's Chk cell to the header checkbox's state.
    ''' </summary>
    Private Sub ckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer
        ' Commits a pending cell edit first so it does not overwrite the new value afterwards.
        DataGridView1.EndEdit()
        For i = 0 To DataGridView1.RowCount - 1
            DataGridView1.Rows(i).Cells("Chk").Value = ckBox.Checked
        Next
    End Sub

    ''' <summary>
    ''' Page size: each query asks for at most this many rows.
    ''' </summary>
    Dim Range As Long = 50
    ''' <summary>
    ''' Zero-based offset of the first row of the current page.
    ''' </summary>
    Dim CurrentIndex As Long = 0
    ''' <summary>
    ''' Total matching rows from the count query; -1 until the first search.
    ''' </summary>
    Dim EstimatedRowCount As Long = -1

#Region "Private Methods"
    ''' <summary>
    ''' Initialize True restarts from the first page (new filter or new sort); False keeps
    ''' CurrentIndex for refresh and paging.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)

        Try
            Try
                BtnSearch.Enabled = False
                Cursor.Current = Cursors.WaitCursor

                'Recuperación de Filtros
                Dim idPackingSlip As Long = 0
                ' Empty text leaves the filter at 0; non-numeric text makes CType throw, and the
                ' inner Catch shows the error.
                If Not TxtPackingSlipId.Text = Nothing Then idPackingSlip = CType(TxtPackingSlipId.Text, Long)

                Dim idOrder As Long = 0
                If Not TxtOrderId.Text = Nothing Then idOrder = CType(TxtOrderId.Text, Long)

                Dim Document As String = Nothing
                If Not TxtDocument.Text = Nothing Then Document = TxtDocument.Text
                Dim PurchaseOrder As String = Nothing
                If Not TxtPurchaseOrder.Text = Nothing Then PurchaseOrder = TxtPurchaseOrder.Text

                Dim ProcessId As Long = 0
                If Not TxtProcessId.Text = Nothing Then ProcessId = CType(TxtProcessId.Text, Long)

                If Initialize Then
                    CurrentIndex = 0
                End If

                ' The glyph is read before rebinding and reapplied afterwards, so the header still
                ' shows the requested direction.
                SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
                Dim SortExpression As String
                SortExpression = DataGridView1.Columns(SelectedColumnIndex).Name
                ' For example, column "TPS_DATE" with an ascending glyph gives "TPS_DATE
                ' Ascending"; any other glyph, None included, gives "Descending".
                If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                    SortExpression &= " " & SortOrder.Ascending.ToString
                Else
                    SortExpression &= " " & SortOrder.Descending.ToString
                End If

                ' Fetches one page: Range rows starting at CurrentIndex, filtered and sorted on
                ' the server.
                DataGridView1.DataSource = ServiceOutbound.VinPackingSlipGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, idPackingSlip, _
                                                                                     Nothing, idOrder, _
                                                                                     Util.CTypeDateString(TxtPackingSlipDate.Text), CmbState.SelectedValue, _
                                                                                     CurrentIndex,
                                                                                     Range, SortExpression, _
                                                                                     PurchaseOrder, Document, ProcessId)
                ' Same filters without paging or sorting, so the navigator knows the total.
                EstimatedRowCount = ServiceOutbound.VinPackingSlipCountGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, idPackingSlip, _
                                                                        Nothing, idOrder, _
                                                                                     Util.CTypeDateString(TxtPackingSlipDate.Text), CmbState.SelectedValue, _
                                                                            PurchaseOrder, Document, ProcessId)

                ' Needs the new EstimatedRowCount and CurrentIndex to enable the paging buttons.
                InitializeNavigator()

                DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

                ''Contador de Elementos
                Using rsxfile As New ResXResourceSet(My.Resources.langFile)
                    ' RowCount counts rows on this page only, not the total.
                    TlsDgvCount.Text = rsxfile.GetString("AppRowCountLbl") & DataGridView1.RowCount
                End Using

                ' With no matches the label reads "0-0 … 0"; with CurrentIndex 100, Range 50 and
                ' 120 matches it reads "101-120 … 120".
                If EstimatedRowCount = 0 Then
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), _
                                                  Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                Else
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), _
                                                  Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                End If

                ' Select is enabled only while the page holds rows to pick.
                If DataGridView1.Rows.Count > 0 Then
                    BtnSelect.Enabled = True
                    DataGridView1.Focus()
                Else
                    BtnSelect.Enabled = False
                End If

            Catch ex As Exception
                ShowError(ex)
            End Try
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub


#End Region

#End Region

#Region "Form Actions"
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub
    ''' <summary>
    ''' Select stays disabled until a search returns rows.
    ''' </summary>
    Private Sub LoadFormValues()

        Try
            BtnSelect.Enabled = False
            LblRange.Text = ""
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub FindPackingSlipForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            ' Search stays disabled until the worker completes, because Search indexes grid
            ' columns that exist only after the empty list is bound.
            BtnSearch.Enabled = False
            StartWorker1()

            TxtPackingSlipId.Focus()
            LoadFormValues()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shadows only applies through a reference of this class type; the list is read after the
    ''' modal loop ends, so it reflects the last selection.
    ''' </summary>
    Shadows Function ShowDialog() As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        MyBase.ShowDialog()
        Return l
    End Function
    Private Sub PackingSlipSelect()

        Try
            ' Setting DialogResult on a modal form closes it after this handler, so both branches
            ' end the dialog, and with nothing selected l comes back empty.
            Me.DialogResult = DialogResult.OK
            l = New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
            If MultiSelect Then
                For Each row As DataGridViewRow In DataGridView1.Rows
                    ' Cells never ticked hold Nothing, which does not compare equal to True, so
                    ' those rows are skipped.
                    If row.Cells("Chk").Value = True Then
                        Dim p As VOB_OUTBOUND_PACKINGSLIP_VO1
                        p = CType(row.DataBoundItem, VOB_OUTBOUND_PACKINGSLIP_VO1)
                        l.Add(p)
                    End If
                Next
            Else
                'si no ha seleccionado alguno salir
                If DataGridView1.SelectedRows.Count > 0 Then
                    ' Full-row selection makes SelectedRows(0) the highlighted row; its bound item
                    ' is the packing slip object.
                    l.Add(DataGridView1.SelectedRows(0).DataBoundItem)
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

    Private Sub BtnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        PackingSlipSelect()
    End Sub

    ''' <summary>
    ''' Enter in any of these five boxes starts a fresh search from the first page.
    ''' </summary>
    Private Sub TxtPackingSlipId_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPackingSlipId.KeyUp, TxtDocument.KeyUp, TxtPurchaseOrder.KeyUp, TxtPackingSlipDate.KeyUp, TxtOrderId.KeyUp
        If e.KeyValue = Keys.Enter Then
            Search(True)
        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Ascending flips to Descending; None or Descending becomes Ascending, so the first
            ' click on a column sorts ascending.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)

            ' A new sort restarts at the first page.
            Search(True)

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    Private Sub InitializeNavigator()
        ''Inicialización de Textos
        Me.LblRange.Text = String.Empty

        ''Inicialización de Botones
        Me.BtnRefresh.Enabled = (Not Me.EstimatedRowCount = 0)
        Me.BtnPreviousRange.Enabled = Not (Me.CurrentIndex = 0)
        ' With CurrentIndex 50, Range 50 and 100 matches, 100 <= 100 disables Next; with 101
        ' matches it stays enabled.
        Me.BtnNextRange.Enabled = (Not Me.EstimatedRowCount <= Me.CurrentIndex + Me.Range)
        ' Before any search EstimatedRowCount is -1, which leaves the label empty.
        If Me.EstimatedRowCount >= 0 Then
            If Me.EstimatedRowCount = 0 Then
                Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", Me.CurrentIndex, Math.Min((Me.CurrentIndex + Me.Range), Me.EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), Me.EstimatedRowCount)
            Else
                If Not (Me.Range = 0) Then
                    Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", (Me.CurrentIndex + 1), Math.Min((Me.CurrentIndex + Me.Range), Me.EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), Me.EstimatedRowCount)
                Else
                    ' With Range 0 there is no page end, so the label runs to the total.
                    Me.LblRange.Text = String.Format("{0}-{1} {2} {3}", (Me.CurrentIndex + 1), Me.EstimatedRowCount, Util.GetResxMessage("TmtItemsVo1RangeLbl"), Me.EstimatedRowCount)
                End If
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        ' Reloads the current page with the same offset.
        If Not Me.EstimatedRowCount = 0 Then
            Me.Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page, for example 50 to 0; an offset that would go negative is clamped to
        ' 0 and Previous is disabled.
        If Not ((Me.CurrentIndex - Me.Range) < 0) Then
            Me.CurrentIndex = (Me.CurrentIndex - Me.Range)
        Else
            Me.BtnPreviousRange.Enabled = False
            Me.CurrentIndex = 0
        End If
        Me.Search(False)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        ' Advances only while the next offset is still below the total: with 120 matches, 0 to 50
        ' to 100, then stays at 100, disables Next and reloads the same page.
        If ((Me.CurrentIndex + Me.Range) < Me.EstimatedRowCount) Then
            Me.CurrentIndex = (Me.CurrentIndex + Me.Range)
        Else
            Me.BtnNextRange.Enabled = False
        End If
        Me.Search(False)
    End Sub


End Class
