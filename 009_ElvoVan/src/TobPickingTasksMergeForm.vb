' Lets the user merge several picking tasks of one process order into a target task they choose.
' The constructor stores the security context, the task list and the process id, then sets
' localized texts. Load reads the process order into the header labels and starts the background
' worker. The worker's completion handler then styles the grid and binds the list through Search,
' which also totals the quantities. The toolbar button records the target task, and Save
' validates, asks for confirmation and sends the target plus the other task ids to the merge
' service.
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports FensaLia
Imports System.ComponentModel
Imports DataGridViewPercentageColumn

Public Class TobPickingTasksMergeForm

    ''' <summary>
    ''' Only its UserName is read, and it is passed to the merge service as the acting user.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Tasks to merge, bound to the grid unchanged by Search; its Count fills the merge-count label
    ''' and the confirmation text.
    ''' </summary>
    Private l As List(Of VOB_PICKING_TASKS_VO3)
    ''' <summary>
    ''' Filled by LoadValuesForm; Save reads owner, depot and order id from it, so Load must have
    ''' run before Save.
    ''' </summary>
    Private oProcess As VOB_PROCESS_ORDERS_VO1
    Private ProcessId As Long
    ''' <summary>
    ''' TPK_ID of the target task, set only by the toolbar select button and 0 until then;
    ''' ValidateForm checks the task label rather than this field.
    ''' </summary>
    Private TpkSelectedId As Long

    Public Sub New(ByRef _ctx As SecurityContext, ByVal PickingTask As List(Of VOB_PICKING_TASKS_VO3), ProcessId As Long)
        InitializeComponent()
        Me.ctx = _ctx
        Me.l = PickingTask
        Me.ProcessId = ProcessId
        ' Runs after InitializeComponent because it writes to controls created there.
        SetResources()
    End Sub

    Private Sub LoadValuesForm()
        oProcess = ServiceOutbound.Vob1ProcessOrdersGetById(ProcessId)
        LblProcessIdValue.Text = oProcess.PRO_ID
        LblDescriptionValue.Text = oProcess.PRO_DESCRIPTION
        LblLinesValue.Text = oProcess.PRO_LINES
        ' Shows how many tasks were passed in, e.g. a list of 3 tasks shows "3".
        LblMergeTasksValue.Text = l.Count
    End Sub

    Private Sub SetResources()

        Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' The same resource key gives both the window caption and the title label.
            Me.Text = r.GetString("TobPickingTaskMergeFormTitleLbl")
            Me.LblTitle.Text = r.GetString("TobPickingTaskMergeFormTitleLbl")
            Me.BtnSave.Text = r.GetString("AppSaveBtn")
            Me.BtnClose.Text = r.GetString("AppCloseBtn")
            Me.LblProcessId.Text = r.GetString("TobProcessOrdersIdLbl")
            Me.LblDescription.Text = r.GetString("OrderPickingDescriptionLbl")
            Me.LblLines.Text = r.GetString("TobProcessOrdersQuantityLbl")

            Me.LblTaskSelected.Text = r.GetString("TobPickingTaskMergeLbl")
            Me.LblMergeTasks.Text = r.GetString("TobPickingTaskMergeQtyLbl")

            Me.LblTotal.Text = r.GetString("AppTotalQtyLbl")
            Me.LblPathMenu.Text = r.GetString("TobPickingTaskMergeFormPathMenuLbl")

            Me.TlsSelectPickingTask.Text = r.GetString("AppSelectBtn")
            Me.TlsDescription.Text = r.GetString("TobPickingTaskMergeDescriptionLbl")
        End Using

    End Sub

#Region "BACKGROUND WORKER"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a repeated call while busy is
        ' ignored.
        If BackgroundWorker1.IsBusy Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Code after the asynchronously operation. This code will be executed in the UI thread.
        Try
            'Clear data grid
            DgvPickingTaskLines.DataSource = New List(Of VOB_PICKING_TASKS_VO3)

            ' Styling must come before Search so the visible columns and headers exist when the
            ' list is bound.
            ApplyCustomStyleDgvPickingTaskLines()
            Search()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Restores the cursor even if styling or binding fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Hides every generated column, then passes ten of them to Util with header text, width and
    ''' display order 1 to 10. It then adds a percentage column bound to the TPL_TASK_PROGRESS
    ''' property. Running it twice would add a second progress column with the same name.
    ''' </summary>
    Private Sub ApplyCustomStyleDgvPickingTaskLines()

        'hide columns
        For Each column As DataGridViewColumn In DgvPickingTaskLines.Columns
            column.Visible = False
        Next

        Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)

            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TSK_ID", r.GetString("TskIdLbl"), 100, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TSK_NAME", r.GetString("TskNameLbl"), 200, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "USR_NAME", r.GetString("TscUsersNameLbl"), 70, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TST_DESCRIPTION", r.GetString("TskStateLbl"), 100, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TSK_PRIORITY", r.GetString("TmtTasksPriorityLbl"), 60, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TSK_ENABLED_DATE", r.GetString("TskEnabledDateLbl"), 130, 6, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TOB_PKTASKLINES_COUNT", r.GetString("TobPkTasksLinesCount"), 50, 7, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY", r.GetString("TobPickinTaskQtyLbl"), 130, 8, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPL_QTY_SELECTED", r.GetString("TobPickinTaskQtySelectedLbl"), 130, 9, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvPickingTaskLines, "TPK_LOCATIONDST", r.GetString("TlyLocationDstLbl"), 150, 10, True, Nothing)

            Dim Column As New DataGridViewPercentageColumn.DataGridViewPercentageColumn
            With Column
                .Name = "TPL_TASK_PROGRESS"
                .HeaderText = r.GetString("TobPickinTaskProgressLbl")
                .DataPropertyName = "TPL_TASK_PROGRESS"
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 200
                ' A display index above the other configured columns places the progress bar after
                ' them.
                .DisplayIndex = 18
            End With

            DgvPickingTaskLines.Columns.Add(Column)

        End Using
    End Sub

    ''' <summary>
    ''' Binds the task list, shows the row count, and sums the selected and total quantities over
    ''' all grid rows into the total label.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor

            DgvPickingTaskLines.DataSource = l

            Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = r.GetString("AppRowCountLbl") & DgvPickingTaskLines.RowCount
            End Using

            Dim TotalSelected As Decimal = 0
            Dim TotalPickingTaskLines As Decimal = 0

            ' Each cell value is turned into a string and parsed as Decimal. Empty cells are
            ' skipped, and zeros add nothing. For example, TPL_QTY values 5, 0 and 7.5 give 12.5.
            ' A value that does not parse throws and is shown by ShowError.
            For i As Integer = 0 To DgvPickingTaskLines.Rows.Count - 1
                If (DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value IsNot Nothing) AndAlso Decimal.Parse(CType(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value, String)) <> 0 Then
                    TotalSelected += Decimal.Parse(CType(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY_SELECTED").Value, String))
                End If

                If (DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value IsNot Nothing) AndAlso Decimal.Parse(CType(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value, String)) <> 0 Then
                    TotalPickingTaskLines += Decimal.Parse(CType(DgvPickingTaskLines.Rows(i).Cells("TPL_QTY").Value, String))
                End If
            Next

            Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Produces text such as "<selected label>[3]  <quantity label>[12.5]".
                Me.LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]",
                                                 r.GetString("PickingRdclQtySelectedLbl"), TotalSelected,
                                                 r.GetString("PickingRdclQtyLbl"), TotalPickingTaskLines)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs at least two rows, the target plus one task to merge in, and a non-blank target label.
    ''' All failed checks are gathered into one message. For example, a single row with no target
    ''' selected shows both lines and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim valid As Boolean = True
            Dim text As String = ""

            Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)

                If DgvPickingTaskLines.RowCount < 2 Then
                    text += r.GetString("TobPickingTaskMergeNotValidAlert") & ControlChars.Lf
                    valid = False
                End If

                If LblTaskSelectedValue.Text.Trim() = "" Then
                    text += r.GetString("TobPickingTaskTaskSelectedAlert") & ControlChars.Lf
                    valid = False
                End If

                If Not valid Then
                    MessageBox.Show(text, r.GetString("TobPickingTaskMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
            Return valid
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub Save()
        Try
            'All Id Selected
            Dim Ids As String = String.Empty
            ' Builds a comma-separated list of every TPK_ID except the target. Rows 10, 11 and 12
            ' with target 11 give "10,12", and the target is sent separately.
            For Each row As DataGridViewRow In DgvPickingTaskLines.Rows
                ' If no target was chosen, TpkSelectedId is 0 and no row is excluded.
                If Long.Parse(row.Cells("TPK_ID").Value) <> Long.Parse(TpkSelectedId) Then
                    If Ids <> String.Empty Then
                        Ids += ","
                    End If
                    Ids &= row.Cells("TPK_ID").Value
                End If
            Next

            Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' The service returns a string array. Element 0 must parse as a Long, and element
                ' 1 holds the skipped-task text.
                Dim result As String() = ServiceOutbound.SpPickingTaskMerge(oProcess.PRO_OWNER_ID, oProcess.PRO_DEPOT_ID, oProcess.PRO_ID, TpkSelectedId, Ids, ctx.UserName)

                Dim strResult As String = ""

                ' The count shown is result(0) plus one, so a returned "2" is reported as 3.
                strResult = String.Format(r.GetString("ToPickingTaskMergeDoItAlert"), (Long.Parse(result(0)) + 1)) & ControlChars.Lf

                ' The skipped-task line is added only when the service returned non-empty text.
                If result(1) <> "" Then
                    strResult += String.Format(r.GetString("ToPickingTaskMergeSkipedAlert"), result(1))
                End If


                MessageBox.Show(strResult, Util.GetResxMessage("AppMsgBoxConfirmTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Validates, then asks for confirmation using l.Count. The form closes with DialogResult OK
    ''' only if Save returns without throwing. Otherwise the exception message is shown and the form
    ''' stays open.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            If ValidateForm() Then
                Using r As New System.Resources.ResXResourceSet(My.Resources.langFile)
                    If MessageBox.Show(String.Format(r.GetString("ToPickingTaskMergeMsgBoxConfirmAlert"), l.Count), r.GetString("TobPickingTasksSplitMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Save()
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' LoadValuesForm runs first so oProcess and the header are set before the grid is filled.
    ''' </summary>
    Private Sub TobPickingTasksMergeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadValuesForm()
            StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first selected row's bound task as the target. It stores its TPK_ID for Save and
    ''' shows its TSK_ID in the label that ValidateForm checks. With no row selected, nothing
    ''' changes.
    ''' </summary>
    Private Sub TlsSelectPickingTask_Click(sender As Object, e As EventArgs) Handles TlsSelectPickingTask.Click
        Try
            If DgvPickingTaskLines.SelectedRows.Count > 0 Then
                Dim oPickingTaskLine As VOB_PICKING_TASKS_VO3 = CType(DgvPickingTaskLines.SelectedRows(0).DataBoundItem, VOB_PICKING_TASKS_VO3)
                TpkSelectedId = oPickingTaskLine.TPK_ID
                LblTaskSelectedValue.Text = oPickingTaskLine.TSK_ID
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
End Class
