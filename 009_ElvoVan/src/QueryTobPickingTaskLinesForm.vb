' Shows the lines of the one picking task passed in as a row, and lets the user filter them by
' SKU, sort them, undo picking lines and print labels. The constructor stores the security
' context, the task row and the pro_id, then sets the captions. Load binds an empty typed list,
' styles the grid and runs Search. Search is the single refresh path: it builds a sort string from
' the header glyph of the tracked column, queries the outbound service, rebinds and restyles the
' grid, and recomputes the row count and quantity totals. Header clicks, the search button, Enter
' in the SKU box and each undo action all end by calling Search again.
Imports System.ComponentModel
Public Class QueryTobPickingTaskLinesForm
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Task row from the caller. TPK_ID is used for the title and the query, TTT_CODE picks the
    ''' context menu items, and TSK_ID is used for printing, so the row must carry all three.
    ''' </summary>
    Private _Row As DataRow = Nothing
    Private _pro_id As Int32 = 0

    ''' <summary>
    ''' Position in the Columns collection of the column whose header glyph drives the sort string
    ''' in Search. Header clicks change it, and it starts at 2 so the first load has a column to
    ''' read.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 2
    ''' <summary>
    ''' Holds the glyph read before the grid is rebound in Search, so it can be written back onto
    ''' the same column afterwards.
    ''' </summary>
    Private SortGlyphDirection As SortOrder = SortOrder.None

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Row As DataRow, pro_id As Int32)
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        _pro_id = pro_id
        SetResources()
    End Sub

    Private Sub QueryTobPickingTaskLinesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Binding an empty list of the item type makes the grid generate its columns before
            ' anything is fetched. Without this, styling and Search's Columns(SelectedColumnIndex)
            ' lookup would have no columns to work on.
            DgvPickingTaskLines.DataSource = New List(Of VOB_PICKING_TASKLINES_VO1)
            ApplyCustomStyleDgvPickingTaskLines()
            Search()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub SetResources()
        Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resourceSet.GetString("QueryTobPickingTaskLinesFormLbl")
            LblTitle.Text = String.Format(resourceSet.GetString("QueryTobPickingTaskLinesFormTitleLbl"), _Row("TPK_ID"))
            BtnSearch.Text = resourceSet.GetString("AppSearchBtn")
            BtnClose.Text = resourceSet.GetString("AppCloseBtn")
            LblSku.Text = resourceSet.GetString("QueryTobPickingTaskLinesFormSkuLbl")
            TlsUndoPicking.Text = resourceSet.GetString("QueryTobPickingTaskLinesFormDeleteTls")
            TlsViewDistribution.Text = resourceSet.GetString("QueryTobPickingTaskLinesFormViewCasesTls")
            TlsManyUndoPicking.Text = resourceSet.GetString("QueryTobPickingTaskLinesManyDeleteTls")
            LblTotal.Text = resourceSet.GetString("AppTotalQtyLbl")
            LblPathMenu.Text = resourceSet.GetString("QueryTobPickingTaskLinesFormPathMenuLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDgvPickingTaskLines()
        ' Every generated column is hidden first, so only the nine columns styled below end up
        ' visible, whatever else the bound type exposes.
        For Each dc As DataGridViewColumn In DgvPickingTaskLines.Columns
            dc.Visible = False
        Next
        Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_SEQUENCE", resourceSet.GetString("PickingRdclPickingTaskLinesIdLbl"), 40, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "LPN_CODE", resourceSet.GetString("PickingRdclLPNLbl"), 70, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "MAI_SKU", resourceSet.GetString("PickingRdclSkuLbl"), 90, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "MAI_DESCRIPTION", resourceSet.GetString("PickingRdclDescriptionLbl"), 280, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "LPN_LOCATION", resourceSet.GetString("PickingRdclLocationLbl"), 100, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "CONTAINER_CODE", resourceSet.GetString("PickingRdclContainerLbl"), 80, 6, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY_SELECTED", resourceSet.GetString("PickingRdclQtySelectedLbl"), 70, 7, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY", resourceSet.GetString("PickingRdclQtyLbl"), 70, 8, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "LPI_LOT", "Lote", 120, 9, True, Nothing)
        End Using
    End Sub

    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim itemList As List(Of VOB_PICKING_TASKLINES_VO1)

            ' The glyph has to be captured before DataSource is replaced, because the rebinding
            ' and restyling below happen before it is restored.
            SortGlyphDirection = DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim sortColumn As String = DgvPickingTaskLines.Columns(SelectedColumnIndex).Name

            ' Only Ascending maps to " Ascending". None also falls into the else branch, so the
            ' first load sends "<column name> Descending".
            If (DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                sortColumn &= " " & SortOrder.Ascending.ToString
            Else
                sortColumn &= " " & SortOrder.Descending.ToString
            End If
            ' The SKU text goes to the service unchanged, so an empty box applies no SKU text of
            ' its own to the query.
            itemList = ServiceOutbound.VobPickingTaskLinesVo1(_Row("TPK_ID"), TxtSku.Text, sortColumn)

            DgvPickingTaskLines.DataSource = itemList
            ' Restyling after every rebind keeps the hidden, visible, captioned and ordered state
            ' of the columns the same for each new result.
            ApplyCustomStyleDgvPickingTaskLines()

            Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = resourceSet.GetString("AppRowCountLbl") & DgvPickingTaskLines.RowCount
            End Using

            Dim picking_tasklines_qty_selected As Decimal = 0
            Dim picking_tasklines_qty As Decimal = 0

            ' Totals are taken from the grid cells rather than from itemList. Empty cells and
            ' zeros are skipped, so values 3, Nothing, 0 and 2 give a total of 5. Decimal.Parse
            ' reads each value through its string form using the current culture.
            For i As Integer = 0 To DgvPickingTaskLines.Rows.Count - 1 Step +1
                If (DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value IsNot Nothing AndAlso Decimal.Parse(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value) <> 0) Then
                    picking_tasklines_qty_selected += Decimal.Parse(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value)
                End If
                If (DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value IsNot Nothing AndAlso Decimal.Parse(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value) <> 0) Then
                    picking_tasklines_qty += Decimal.Parse(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value)
                End If
            Next
            DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]", resourceSet.GetString("PickingRdclQtySelectedLbl"), picking_tasklines_qty_selected, resourceSet.GetString("PickingRdclQtyLbl"), picking_tasklines_qty)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub TlsUndo_Click(sender As Object, e As EventArgs) Handles TlsUndoPicking.Click
        Try
            ' Single undo acts only on the first selected row, even if more rows are selected.
            If DgvPickingTaskLines.SelectedRows.Count > 0 Then
                Dim selectedLine As VOB_PICKING_TASKLINES_VO1 = DgvPickingTaskLines.SelectedRows(0).DataBoundItem
                ' The server-side validation gates the whole action. When it returns False, no
                ' confirmation is shown and nothing is deleted.
                If ServiceOutbound.SpDeletePickingLineVld(selectedLine.TPL_ID) Then
                    Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                        If MessageBox.Show(resourceSet.GetString("TobPickingTaskLinesDeleteConfirm"), resourceSet.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            Me.Cursor = Cursors.WaitCursor
                            ServiceOutbound.SpDeletePickingLine(selectedLine.TPL_ID, ctx.UserName)
                            ' The grid is refreshed before the success message appears, so the
                            ' removed line is already gone when the user reads it.
                            Search()
                            Me.Cursor = Cursors.Default
                            MessageBox.Show(resourceSet.GetString("TobPickingTaskLinesDeleteSussesfully"), resourceSet.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End Using
                End If

            End If
        Catch ex As Exception
            ' Failures here are shown as a plain message box with the exception text, not through
            ' ShowError as in Load and Search.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtControls_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp
        ' KeyUp with Enter in the SKU box runs the same refresh as the search button.
        If e.KeyValue = Keys.Enter Then
            Search()
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub TlsViewDistribution_Click(sender As Object, e As EventArgs) Handles TlsViewDistribution.Click

    End Sub
    ''' <summary>
    ''' Builds a comma-separated list of the TPL_ID values of the selected rows, in SelectedRows
    ''' order. Ids 7 and 9 give "7,9"; with no selection the result is an empty string. The function
    ''' name itself serves as the accumulator.
    ''' </summary>
    Private Function GetTplIds() As String
        GetTplIds = String.Empty
        For Each dr As DataGridViewRow In DgvPickingTaskLines.SelectedRows
            Dim tasklines_vo As VOB_PICKING_TASKLINES_VO1 = dr.DataBoundItem
            If GetTplIds <> String.Empty Then
                GetTplIds += ","
            End If
            GetTplIds &= tasklines_vo.TPL_ID
        Next
    End Function
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' With nothing selected the menu does not open at all. Otherwise every item is hidden
        ' first and only the ones that fit the case are shown again.
        If DgvPickingTaskLines.SelectedRows.Count = 0 Then
            e.Cancel = True
        Else
            TlsUndoPicking.Visible = False
            TlsViewDistribution.Visible = False
            TlsManyUndoPicking.Visible = False
            TlsPrint.Visible = False
            ' With one row selected, a PZ task offers the distribution view and a PK task offers
            ' single undo, each caption formatted with the line's TPL_SEQUENCE. Print is offered
            ' whatever the task code is.
            If DgvPickingTaskLines.SelectedRows.Count = 1 Then
                Dim selectedLine As VOB_PICKING_TASKLINES_VO1 = DgvPickingTaskLines.SelectedRows(0).DataBoundItem

                Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                    If _Row("TTT_CODE").ToString() = "PZ" Then
                        TlsViewDistribution.Visible = True
                        TlsViewDistribution.Text = String.Format(resourceSet.GetString("QueryTobPickingTaskLinesFormViewCasesTls"), selectedLine.TPL_SEQUENCE)
                    ElseIf _Row("TTT_CODE").ToString() = "PK" Then
                        TlsUndoPicking.Visible = True
                        TlsUndoPicking.Text = String.Format(resourceSet.GetString("QueryTobPickingTaskLinesFormDeleteTls"), selectedLine.TPL_SEQUENCE)
                    End If
                    TlsPrint.Visible = True
                    TlsPrint.Text = "Imprimir Etiqueta"
                End Using
            Else
                ' With several rows selected, only a PK task gets the bulk undo item, and print is
                ' not offered.
                If _Row("TTT_CODE").ToString() = "PK" Then
                    TlsManyUndoPicking.Visible = True
                End If
            End If
        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            ' Ignore clicks that are not on the header row or 
            ' in a valid column. 
            If DgvPickingTaskLines.Columns(e.ColumnIndex).IsDataBound Then
                ' The clicked column becomes the sort column for this and every later Search,
                ' until another header is clicked.
                SelectedColumnIndex = e.ColumnIndex
                ' Set the appropriate sort arrow on the column. 
                DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Descending, SortOrder.Ascending, SortOrder.Descending)
                Search()
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvPickingTaskLines.ColumnHeaderMouseClick
        SortDatagridView1(DgvPickingTaskLines, sender, e)
    End Sub

    ''' <summary>
    ''' Deletes every selected line in one service call with the current user name. This action goes
    ''' straight to deletion with no validation call and no confirmation.
    ''' </summary>
    Private Sub TlsManyUndoPicking_Click(sender As Object, e As EventArgs) Handles TlsManyUndoPicking.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Using resourceSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                ' GetTplIds is evaluated before Search rebinds the grid, so it still reads the
                ' user's selection.
                ServiceOutbound.SpDeleteManyPickingLine(GetTplIds(), ctx.UserName)
                Search()
                Me.Cursor = Cursors.Default
                MessageBox.Show(resourceSet.GetString("TobPickingTaskLinesDeleteSussesfully"), resourceSet.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TlsPrint_Click(sender As Object, e As EventArgs) Handles TlsPrint.Click
        ' The task id comes from the row passed to the constructor, not from the selected grid
        ' line.
        Dim tasks_id As Int64 = _Row("TSK_ID")

        ' Button2 is the default, so pressing Enter on the confirmation declines the printing.
        If (TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2)) Then
            Dim filename As String

            ' The label content is fetched before the printer lookup, so this service call runs
            ' even when the user has no printer configured. _pro_id is passed in two argument
            ' positions.
            Dim str_packing_list As String = ServiceOutbound.sp_label_packinglist(_pro_id, tasks_id, _pro_id, ctx.UserName)
            Dim _tmtprinted As TMT_PRINTERS = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            ' Without a printer set for this user at the depot's plant, the method stops after the
            ' warning and no file is written.
            If _tmtprinted Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' The tick count makes the file name unique for each print, and the file is created in
            ' the process's current working directory.
            filename = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, "tmpdplfile" & Now.Ticks & ".dat")
            Debug.WriteLine(filename)
            'Create a file to write to.
            Using sw As IO.StreamWriter = IO.File.CreateText(filename)
                sw.Write(str_packing_list)
                sw.Close()
            End Using
            ' The Finally block removes the temporary file even when sending to the printer
            ' throws. The exception itself still propagates, so the success alert is skipped.
            Try
                RawPrinterHelper.SendFileToPrinter(_tmtprinted.PRT_NAME, filename)
            Finally
                IO.File.Delete(filename)
            End Try
            TorreVo.CCLUtilidades.ShowAlert("Impresion generada con exito")
        End If
    End Sub

End Class
