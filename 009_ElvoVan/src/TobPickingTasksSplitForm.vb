' Lets the user tick lines of one picking task and split them off through the outbound service.
' The constructor stores the security context and the task, then localizes the captions. On load,
' the process order is fetched for the header labels. A background worker with an empty work step
' then hands off to its completion handler, which builds the grid columns and runs the first
' search. A header check box and the per-row check boxes keep LineSelected and the total label in
' step, and each search rebinds the rows and resets both. Saving turns the ticked rows into an id
' list and a count, asks for confirmation, calls the split and closes with OK.
Imports System.Resources

Public Class TobPickingTasksSplitForm

#Region "Attributes"
    ''' <summary>
    ''' Kept from the constructor; Save passes its UserName to the split call.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    Dim PickingTask As VOB_PICKING_TASKS_VO3
    Dim TypeTaskDoIt As String
    Dim ChkPackingLinesIds As String
    Dim CountChks As Long
    ''' <summary>
    ''' Filled by LoadValuesForm; Save reads its owner and depot ids, so the form must have loaded
    ''' before saving.
    ''' </summary>
    Dim oProcess As VOB_PROCESS_ORDERS_VO1
#End Region
#Region "Responsabilidad: Constructor "
    '******************************************************************************
    '* Responsabilidad: Constructor 
    '* Parametros:
    '*  -ctx: FensaLia.SecurityContext que contiene la informacion del usuario 
    '***********************************************************************************
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, PickingTask As VOB_PICKING_TASKS_VO3, TypeTaskDoIt As String)
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()

        ' The task must be assigned before SetResources runs, because the captions are formatted
        ' with PickingTask.TPK_ID.
        ctx = _ctx
        Me.PickingTask = PickingTask
        Me.TypeTaskDoIt = TypeTaskDoIt
        ' Add any initialization after the InitializeComponent() call.
        SetResources()
    End Sub
#End Region

#Region "Responsabilidad: Codigo Generado por el Form "
    Private Sub LoadValuesForm()
        ' Looks up the process order that owns this picking task; the result also feeds Save, not
        ' just the labels.
        oProcess = ServiceOutbound.Vob1ProcessOrdersGetById(PickingTask.TPK_PROCESS_ORDER_ID)

        LblProcessIdValue.Text = oProcess.PRO_ID
        LblDescriptionValue.Text = oProcess.PRO_DESCRIPTION
        LblLinesValue.Text = oProcess.PRO_LINES
    End Sub
    Private Sub TobPickingTasksSplitForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadValuesForm()
            StartWorker1()
        Catch ex As Exception
            ' Rethrows to the caller of the Load event, so a failed lookup is not handled here.
            Throw ex
        End Try
    End Sub
    Private Sub SetResources()

        Using langRes = New ResXResourceSet(My.Resources.langFile)
            ' The same localized pattern fills both the window caption and the title label, with
            ' the task id substituted into the format placeholder.
            Me.Text = String.Format(langRes.GetString("TobPickingTaskSplitFormLbl"), PickingTask.TPK_ID)
            LblTitle.Text = String.Format(langRes.GetString("TobPickingTaskSplitFormLbl"), PickingTask.TPK_ID)
            BtnSave.Text = langRes.GetString("AppSaveBtn")
            BtnClose.Text = langRes.GetString("AppCloseBtn")
            BtnSearch.Text = langRes.GetString("AppSearchBtn")

            LblProcessId.Text = langRes.GetString("TobProcessOrdersIdLbl")
            LblDescription.Text = langRes.GetString("OrderPickingDescriptionLbl")
            LblLines.Text = langRes.GetString("TobProcessOrdersQuantityLbl")
            LblTotal.Text = langRes.GetString("AppTotalQtyLbl")

            LblPathMenu.Text = langRes.GetString("TobPickingTaskSplitFormPathMenuLbl")
        End Using
    End Sub
#End Region

#Region "Background_Load"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartWorker1()
        ' A second start while the worker is still running is ignored instead of raising the
        ' BackgroundWorker busy exception.
        If BackgroundWorker1.IsBusy Then
            'No hace nada
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The work step does nothing, so all grid setup happens in RunWorkerCompleted, which runs back
    ''' on the UI thread that started the worker.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try


        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty list of the line type lets the grid generate its data columns
            ' before any rows arrive, so the styling below can find them by name.
            DgvPickingTaskLines.DataSource = New List(Of VOB_PICKING_TASKLINES_VO1)
            ApplyCustomStyleDgvPickingTaskLines()
            Search(True)
        Catch ex As System.Exception
            Debug.WriteLine(ex.Message())
        Finally
            ' Runs even if the setup or search fails, so the cursor is reset and searching is
            ' enabled again.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Selection set keyed by TPL_ID as Long, with the row as the value; it stops a line's quantity
    ''' from being added to the total twice.
    ''' </summary>
    Private LineSelected As New Hashtable
    ''' <summary>
    ''' Select-all box drawn over the grid's header, not a grid cell.
    ''' </summary>
    Private ckBox As New CheckBox
    ''' <summary>
    ''' This is an index into the Columns collection, not a display position, and names the column
    ''' whose sort glyph drives the server-side ordering.
    ''' </summary>
    Dim SelectedColumnIndex As Integer = 2 ' Specify the index of the column by which to sort
    Dim SortGlyphDirection As Windows.Forms.SortOrder = SortOrder.None
    Private Sub ApplyCustomStyleDgvPickingTaskLines()
        ' Every generated column is hidden, and only the ones passed to
        ' Util.ApplyCustomStyleDColumn below are set up for display.
        For Each column As DataGridViewColumn In DgvPickingTaskLines.Columns
            column.Visible = False
        Next
        ckBox.Checked = False
        ' Only the rectangle's type is used, because its location is replaced by a fixed point
        ' that places the box over the first header cell.
        Dim r As Rectangle = DgvPickingTaskLines.GetCellDisplayRectangle(0, -1, True)
        r.Location = New Point(14, 10)
        ckBox.Size = New Size(16, 16)
        ckBox.Location = r.Location
        AddHandler ckBox.CheckedChanged, AddressOf ckBox_CheckedChanged
        DgvPickingTaskLines.Controls.Add(ckBox)

        ' Unbound check column; it is added after the generated columns, so its position in
        ' Columns comes last, but DisplayIndex 0 shows it first.
        Dim col As New DataGridViewCheckBoxColumn()
        DgvPickingTaskLines.Columns.Add(col)
        col.HeaderText = ""
        col.Name = "Chk"
        col.Width = 40
        col.DisplayIndex = 0

        Using langRes = New ResXResourceSet(My.Resources.langFile)
            Dim ColorCustom As Color
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_SEQUENCE", langRes.GetString("PickingRdclPickingTaskLinesIdLbl"), 40, 1, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "LPN_CODE", langRes.GetString("PickingRdclLPNLbl"), 70, 2, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "MAI_SKU", langRes.GetString("PickingRdclSkuLbl"), 90, 3, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "MAI_DESCRIPTION", langRes.GetString("PickingRdclDescriptionLbl"), 280, 4, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "LPN_LOCATION", langRes.GetString("PickingRdclLocationLbl"), 100, 5, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "CONTAINER_CODE", langRes.GetString("PickingRdclContainerLbl"), 80, 6, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY_SELECTED", langRes.GetString("PickingRdclQtySelectedLbl"), 70, 7, True, ColorCustom)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY", langRes.GetString("PickingRdclQtyLbl"), 70, 8, True, ColorCustom)
        End Using
    End Sub

    Private Sub ckBox_CheckedChanged(sender As Object, e As EventArgs)
        ' The running total starts from the label, so rows already ticked one by one keep their
        ' contribution when the header box is checked.
        Dim TotalChk As Decimal = 0

        Dim IdPickingLink As Long = 0
        If LblTotalValue.Text <> "" Then TotalChk = Decimal.Parse(LblTotalValue.Text)

        For i As Integer = 0 To DgvPickingTaskLines.RowCount - 1
            DgvPickingTaskLines.Rows(i).Cells("Chk").Value = ckBox.Checked
            IdPickingLink = CLng(DgvPickingTaskLines.Rows(i).Cells("TPL_ID").Value)
            If ckBox.Checked = True Then
                ' Rows already in LineSelected are skipped. Example: label 5 from a ticked line of
                ' qty 5, then checking the header with a second line of qty 3 adds only 3, giving
                ' 8.
                If Not LineSelected.Contains(IdPickingLink) Then
                    If DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value Is Nothing Then
                        ' An empty line quantity defaults to the available quantity, so the line
                        ' counts in the total.
                        DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value = DgvPickingTaskLines.Rows(i).Cells("LPI_QTY_AVAILABLE").Value
                    End If
                    TotalChk += Decimal.Parse(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value)
                    LineSelected.Add(IdPickingLink, DgvPickingTaskLines.Rows(i))
                End If
            Else
                ' Unchecking clears every row, so the total is zeroed and not reduced line by
                ' line.
                TotalChk = 0D
                LineSelected.Remove(IdPickingLink)
            End If
        Next
        LblTotalValue.Text = TotalChk
        ' Ends the grid's edit so that the check values written above are the ones shown.
        DgvPickingTaskLines.EndEdit()
    End Sub
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim oDataGridViewPickingTasksLines As List(Of VOB_PICKING_TASKLINES_VO1)
            ' The glyph is saved because rebinding the data source resets the header's sort glyph;
            ' it is put back after binding.
            SortGlyphDirection = DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim sortColumn As String = DgvPickingTaskLines.Columns(SelectedColumnIndex).Name
            ' The order clause is the column name plus the enum name. Example: an ascending glyph
            ' gives "NAME Ascending". Both None and Descending give "NAME Descending".
            If DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sortColumn += " " & SortOrder.Ascending.ToString()
            Else
                sortColumn += " " & SortOrder.Descending.ToString()
            End If
            oDataGridViewPickingTasksLines = ServiceOutbound.VobPickingTaskLinesVo1(PickingTask.TPK_ID, "", sortColumn)
            ' Rebinding rebuilds the rows, so values in the unbound Chk column are not kept across
            ' a search.
            DgvPickingTaskLines.DataSource = oDataGridViewPickingTasksLines

            Using langRes As New ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = langRes.GetString("AppRowCountLbl") & DgvPickingTaskLines.RowCount
            End Using

            Dim TotalSelected As Decimal = 0
            Dim TotalSelectedActual As Decimal = 0
            For index = 0 To DgvPickingTaskLines.Rows.Count - 1
                If DgvPickingTaskLines.Rows(index).Cells("TPL_QTY_SELECTED").Value IsNot Nothing AndAlso Decimal.Parse(DgvPickingTaskLines.Rows(index).Cells("TPL_QTY_SELECTED").Value) <> 0D Then
                    TotalSelected += Decimal.Parse(DgvPickingTaskLines.Rows(index).Cells("TPL_QTY_SELECTED").Value)
                End If
            Next

            DgvPickingTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            LblTotalValue.Text = "0"
            ' The total and the selection set are reset together, to match the freshly bound rows,
            ' which have no ticks.
            LineSelected.Clear()
            Using langRes As New ResXResourceSet(My.Resources.langFile)
                LblTotalValue.Text = TotalSelectedActual
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Fills ChkPackingLinesIds and CountChks as a side effect, and BtnSave_Click and Save rely on
    ''' them, so it has to run first.
    ''' </summary>
    Private Function ValidateForm()
        Try
            Dim IsValid As Boolean = True
            Dim messageError As String = ""

            Using langRes As New ResXResourceSet(My.Resources.langFile)
                'Funcion que valida que haya al menos un registro seleccionado

                ChkPackingLinesIds = String.Empty
                CountChks = 0
                For Each row As DataGridViewRow In DgvPickingTaskLines.Rows()
                    ' A row that was never clicked holds Nothing in Chk, which compares as not
                    ' True and is skipped.
                    If row.Cells("Chk").Value = True Then
                        If ChkPackingLinesIds <> String.Empty Then
                            ChkPackingLinesIds += ","
                        End If
                        ChkPackingLinesIds &= row.Cells("TPL_ID").Value

                        CountChks += 1
                    End If
                Next

                If CountChks = 0 Then
                    messageError += langRes.GetString("TobPickingTaskChkAlert") & vbLf
                    IsValid = False
                End If
                If IsValid = False Then MessageBox.Show(messageError, langRes.GetString("TobPickingTaskMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
            Return IsValid
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub Save()
        Try
            Using langRes = New ResXResourceSet(My.Resources.langFile)
                ' Sends the selected TPL_ID list together with the ids of the process order and
                ' the task, and the user name, to the split service.
                ServiceOutbound.SpPickingTaskSplit(oProcess.PRO_OWNER_ID, oProcess.PRO_DEPOT_ID, PickingTask.TPK_PROCESS_ORDER_ID,
                                                   PickingTask.TPK_ID, ChkPackingLinesIds, ctx.UserName)
                MessageBox.Show(langRes.GetString("ToPickingTaskSplitDoItAlert"), Util.GetResxMessage("AppMsgBoxConfirmTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        Catch ex As Exception
            ' The error goes to BtnSave_Click, which shows it; the form then stays open, because
            ' the OK result and Close come after Save.
            Throw ex
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            If ValidateForm() Then
                Using langRes As New ResXResourceSet(My.Resources.langFile)

                    ' The count from ValidateForm is substituted into the confirmation text; only
                    ' Yes goes on to save.
                    Dim result = MessageBox.Show(String.Format(langRes.GetString("ToPickingTaskSplitMsgBoxConfirmAlert"),
                                                               CountChks), langRes.GetString("TobPickingTasksSplitMsgBoxConfirmAlert"),
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes

                    If result Then
                        Save()
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    Private Sub TotalSelectedDgv1(RowIndex As Long)
        Try
            Dim Row As DataGridViewRow = DgvPickingTaskLines.Rows(RowIndex)
            Dim LineId As Long = Row.Cells("TPL_ID").Value
            Dim IsChecked As Boolean = Row.Cells("Chk").Value
            Dim Total As Decimal = 0
            Dim TotalLineQty As Decimal = 0

            ' The quantity is parsed before the total is checked, so an empty or non-numeric
            ' TPL_QTY throws here and the label is left unchanged.
            TotalLineQty = Decimal.Parse(DgvPickingTaskLines.Rows(RowIndex).Cells("TPL_QTY").Value)

            If LblTotalValue.Text = "" Then
                LblTotalValue.Text = "0"
            Else
                Total = Decimal.Parse(LblTotalValue.Text)
            End If
            If IsChecked Then
                ' Checking a line that is already in LineSelected leaves the total unchanged.
                If Not LineSelected.Contains(LineId) Then
                    LineSelected.Add(LineId, Row)
                    LblTotalValue.Text = Total + TotalLineQty
                End If
            Else
                ' Unchecking subtracts without checking membership. Example: total 8, untick a qty
                ' 3 line, and the total becomes 5.
                LblTotalValue.Text = Total - TotalLineQty
                LineSelected.Remove(LineId)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub DgvPickingTaskLines_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPickingTaskLines.CellContentClick
        ' The check-box cell is committed first so that the Chk value read in TotalSelectedDgv1 is
        ' the new state, not the one before the click.
        DgvPickingTaskLines.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If e.ColumnIndex = DgvPickingTaskLines.Columns("Chk").Index Then

            If DgvPickingTaskLines.Rows(e.RowIndex).Cells("TPL_QTY").Value Is Nothing Then
                DgvPickingTaskLines.Rows(e.RowIndex).Cells("TPL_QTY").Value = DgvPickingTaskLines.Rows(e.RowIndex).Cells("LPI_QTY_AVAILABLE").Value
            End If
            TotalSelectedDgv1(e.RowIndex)
        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            ' Only data-bound columns sort, which leaves out the Chk column.
            If DgvPickingTaskLines.Columns(e.ColumnIndex).IsDataBound Then
                SelectedColumnIndex = e.ColumnIndex
                ' Set the sort order
                DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = CInt(IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Descending, SortOrder.Ascending, SortOrder.Descending))
                Search(True)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvPickingTaskLines.ColumnHeaderMouseClick
        Me.SortDatagridView1(DgvPickingTaskLines, sender, e)
    End Sub
End Class
