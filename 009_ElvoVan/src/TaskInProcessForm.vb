' Shows one picking task in a Windows Forms dialog, with a paged, server-sorted grid of its task
' lines and an LPN lookup whose items fill a second paged grid. The constructor stores the
' security context and task, sets localized text and resets both navigators. Load fills the labels
' and starts a background worker, whose completion handler binds empty lists to shape the columns
' and then runs the first Search. The user ticks lines and edits quantities, and Add sends them
' with the task and LPN ids to ServiceOutbound, then reloads both grids. Each grid keeps its own
' paging and sort fields, and the loaded Lpn gates Add, Open and Close.
Imports System.Data.Entity.Core
Imports System.Data.Entity.Core.EntityClient
Imports System.Text
Imports System.Resources

Imports TorreVo.CCLUtilidades
Imports FensaLia

Public Class TaskInProcessForm

    ''' <summary>
    ''' Supplies UserName for every service write and the Owner and Depot ids used to look up an
    ''' LPN.
    ''' </summary>
    Private ctx As SecurityContext
    Private Context As ContextOutbound
    ''' <summary>
    ''' All reads and writes in this form go through this service instance.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Set once in SetResources and reused in the Add confirmation message.
    ''' </summary>
    Private NameTaskType As String = String.Empty
    ''' <summary>
    ''' The task being shown: TPK_ID keys the line query and the picking and open calls, and
    ''' TSK_STATE decides whether Add and Open are allowed.
    ''' </summary>
    Private VobPickingTaskVo1 As VOB_PICKING_TASKS_VO3
    ''' <summary>
    ''' Holds the last result of GetLpn and is Nothing until a code is found; Add, Open, Close and
    ''' ValidateForm all check it first.
    ''' </summary>
    Private Lpn As VIN_LPNS_VO6

    Private _Row As DataRow = Nothing

    Public Sub New(ByRef _ctx As SecurityContext, VobPickingTaskVo1 As VOB_PICKING_TASKS_VO3)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx

        ' Must be assigned before SetResources, which reads TTT_CODE from it.
        Me.VobPickingTaskVo1 = VobPickingTaskVo1

        SetResources()

        ' Both counts still hold -1 here, so each navigator leaves its range label blank and
        ' disables Previous and Next; for the task grid -1 > 0 + 20 is false, so Next stays off.
        InitializeNavigator()
        InitializeNavigatorLpn()

    End Sub

    Private Sub TlsRefresh_Click(sender As Object, e As EventArgs) Handles TlsRefresh.Click

    End Sub

    ''' <summary>
    ''' The grids are set up in RunWorkerCompleted, which is raised on the UI thread after Load has
    ''' returned, so the form is shown before the first query runs.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is running, so a second
    ''' call returns quietly instead.
    ''' </summary>
    Public Sub StartWorker1()
        ' Start the asynchronous operation.

        If BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the first grid setup and load on the UI thread after the worker finishes.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty list creates a column for each property of the line type, so
            ' ApplyCustomStyleDG1 can find columns by name before any data arrives.
            DgvPkTaskLines.DataSource = New List(Of VOB_PICKING_TASKLINES_VO1)

            ApplyCustomStyleDG1()

            DgvItems.DataSource = New List(Of VIN_LPNITEMS_VO4)

            ApplyCustomStyleDG2()

            ' Search reads the Chk and TPL_SEQUENCE columns, so it has to run after
            ' ApplyCustomStyleDG1 has added and configured them.
            Search(True)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Restores the refresh button and cursor that the Load handler changed.
            TlsRefresh.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region " METODOS PARA CARGAR DATOS AL INICIAR "

    ''' <summary>
    ''' Sets all localized captions from the langFile resource set. The task type label is picked by
    ''' comparing TTT_CODE with the name of Util.TaskTypes.PZ; any other code gets the PK label.
    ''' </summary>
    Private Sub SetResources()
        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            Me.Text = resx.GetString("TobProcessOrdersNameFrm")

            If VobPickingTaskVo1.TTT_CODE = Util.TaskTypes.PZ.ToString Then
                NameTaskType = resx.GetString("TaskTypePZLbl")
            Else
                NameTaskType = resx.GetString("TaskTypePKLbl")
            End If
            LblTitle.Text = resx.GetString("TaskInProcessTitleQueryLbl") + NameTaskType
            TlsRefresh.Text = resx.GetString("AppSearchBtn")
            GrpPickingTaskLines.Text = resx.GetString("TaskInProcessPickingTaskLineGrp")
            LblTaksId.Text = resx.GetString("TaskIdProcessTaskIdLbl")
            LblUserLbl.Text = resx.GetString("TaskIdProcessUserLbl")
            GrpLpn.Text = resx.GetString("TaskIdProcessLpnGrp")
            LlbLpn.Text = resx.GetString("TaskIdProcessLpnCodeLbl")
            BtnOpen.Text = resx.GetString("AppOpenLpnBtn")
            BtnClose.Text = resx.GetString("AppCloseLpnBtn")
            ' TlsRefresh.Text is assigned twice in this method, and this later value is the one
            ' that stays.
            TlsRefresh.Text = resx.GetString("AppViewTls")
            LblPathMenu.Text = resx.GetString("TobProcessOrdersPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Clears the range and LPN labels and shows the task id and user name.
    ''' </summary>
    Private Sub LoadValuesForm()
        LblRange.Text = ""
        LblRangeLpn.Text = ""

        LblInterfaceLpn.Text = ""
        LblLpnLocation.Text = ""
        LblLpnCodeValue.Text = ""

        LblTaskIdValue.Text = VobPickingTaskVo1.TPK_ID
        LblUserNameValue.Text = VobPickingTaskVo1.USR_NAME

        BtnAdd.Enabled = False
        BtnOpen.Enabled = False
        ' Add and Open start enabled only for a task whose state is PS or AC; the other buttons
        ' keep their designer state until SearchLpn runs.
        If VobPickingTaskVo1.TSK_STATE = "PS" Or VobPickingTaskVo1.TSK_STATE = "AC" Then
            BtnAdd.Enabled = True
            BtnOpen.Enabled = True
        End If
    End Sub

    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In DgvPkTaskLines.Columns
            column.Visible = False
        Next

        DgvPkTaskLines.RowHeadersVisible = False
        DgvPkTaskLines.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ckBox.Checked = False
        ' The select-all checkbox is placed over the header area. Its X offset comes from the
        ' first column's width and the header rectangle, and Y is a fixed 4 pixels.
        Dim header = DgvPkTaskLines.GetCellDisplayRectangle(0, -1, True)
        header.Location = New System.Drawing.Point(DgvPkTaskLines.Columns(0).Width / 5 - header.Width, 4)
        ckBox.Size = New System.Drawing.Size(16, 16)
        ckBox.Location = header.Location

        ' This method runs only from RunWorkerCompleted, so the handler is attached once for each
        ' form.
        AddHandler ckBox.CheckedChanged, AddressOf ckBox_CheckedChanged

        DgvPkTaskLines.Controls.Add(ckBox)

        ' An unbound checkbox column moved to display position 0. Search, sorting, both check
        ' handlers and BtnAdd all find it by the name Chk.
        Dim chk1 As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn
        DgvPkTaskLines.Columns.Add(chk1)
        chk1.HeaderText = ""
        chk1.Name = "Chk"
        chk1.Width = 40
        chk1.DisplayIndex = 0

        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            Dim CellStyleFore As Color

            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "TPL_SEQUENCE", resx.GetString("TaskInProcessSequenceLbl"), 30, 1, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "MAI_SKU", resx.GetString("TaskInProcessSkuLbl"), 70, 2, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "MAI_SKU2", resx.GetString("TaskInProcessSku2Lbl"), 70, 3, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "MAI_DESCRIPTION", resx.GetString("TaskInProcessDescriptionLbl"), 160, 4, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "TPL_QTY", resx.GetString("TaskInProcessQtyLbl"), 60, 5, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "TPL_QTY_SELECTED", resx.GetString("TaskInProcessQtySelectedLbl"), 60, 6, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "LPN_CODE", resx.GetString("TaskInProcessCodeLbl"), 70, 7, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvPkTaskLines, "LPN_LOCATION", resx.GetString("TaskInProcessLocationLbl"), 90, 8, True, CellStyleFore)

            ' An unbound, editable quantity column that the check handlers fill with the remaining
            ' quantity. BtnAdd reads it for each ticked row.
            Dim chk As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
            DgvPkTaskLines.Columns.Add(chk)
            chk.HeaderText = "Cant. Selec"
            chk.Name = "QTY_SELECTED"
            chk.Width = 100
            chk.DisplayIndex = 6
            chk.DefaultCellStyle.BackColor = Color.PaleGoldenrod


        End Using
    End Sub

    ''' <summary>
    ''' Shows only SKU, description and quantity for the LPN items, and makes the grid read-only so
    ''' nothing can be edited there.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()
        For Each Column As DataGridViewColumn In DgvItems.Columns
            Column.Visible = False
        Next

        DgvItems.ReadOnly = True

        DgvItems.RowHeadersVisible = False

        DgvItems.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            Dim CellStyleFore As Color

            Util.ApplyCustomStyleDColumn(DgvItems, "MAI_SKU", resx.GetString("TaskInProcessSkuLbl"), 70, 2, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvItems, "MAI_DESCRIPTION", resx.GetString("TaskInProcessDescriptionLbl"), 160, 3, True, CellStyleFore)
            Util.ApplyCustomStyleDColumn(DgvItems, "LPI_QTY", resx.GetString("TaskInProcessQtyLbl"), 70, 5, True, CellStyleFore)


        End Using
    End Sub

    ''' <summary>
    ''' The refresh button and wait cursor set here are restored in the worker's completion handler,
    ''' not in this method.
    ''' </summary>
    Private Sub TaskInProcessForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            TlsRefresh.Enabled = False
            Cursor = Cursors.WaitCursor

            LoadValuesForm()

            StartWorker1()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one page of task lines. A True argument resets to the first page, as sort and Add
    ''' need; the paging buttons pass False to keep CurrentIndex.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try

            Dim _items As List(Of VOB_PICKING_TASKLINES_VO1)
            Dim _EstimatedRowCount As Long = 0
            Dim SortExpression As String = ""
            Dim WHERE As String = ""
            Dim strOraSrvName As String

            Try
                Me.Cursor = Cursors.WaitCursor
                TlsRefresh.Enabled = False

                If Initialize Then
                    CurrentIndex = 0
                End If

                ' Chk is not a data field, so a sort on it is sent as TPL_SEQUENCE.
                If DgvPkTaskLines.Columns(SelectedColumnIndex).Name = "Chk" Or DgvPkTaskLines.Columns(SelectedColumnIndex).Name = "TPL_SEQUENCE" Then
                    SelectedColumnIndex = DgvPkTaskLines.Columns("TPL_SEQUENCE").Index
                End If

                ' The glyph is saved before rebinding and put back afterwards, so the arrow after
                ' the reload matches the sort that was requested.
                SortGlyphDirection = DgvPkTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
                SortExpression = DgvPkTaskLines.Columns(SelectedColumnIndex).Name
                ' The expression is the column name plus the SortOrder name. A first click on
                ' MAI_SKU sets the glyph to Ascending and sends "MAI_SKU Ascending"; a None glyph
                ' sends Descending.
                If DgvPkTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                    SortExpression = SortExpression + " " + SortOrder.Ascending.ToString
                Else
                    SortExpression = SortExpression + " " + SortOrder.Descending.ToString
                End If

                ' The navigator and range label that follow read EstimatedRowCount as the total
                ' number of lines for this task.
                DgvPkTaskLines.DataSource = ServiceOutbound.VobPickingTaskLinesVo1ByPickingTaskId(CurrentIndex, Range, SortExpression, VobPickingTaskVo1.TPK_ID, EstimatedRowCount)

                InitializeNavigator()

                DgvPkTaskLines.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

                Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    TlsDgvCount.Text = resx.GetString("AppRowCountLbl") & DgvPkTaskLines.RowCount
                End Using

                ' Example: CurrentIndex 20, Range 20 and a count of 45 give "21-40 … 45". With a
                ' count of 0 the branch shows "0-0 … 0" instead of "1-0".
                If EstimatedRowCount = 0 Then
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                Else
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                End If
                Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    TlsDgvCount.Text = resx.GetString("AppRowCountLbl") & DgvPkTaskLines.RowCount
                End Using

            Catch ex As Exception
                ShowError(ex)
            End Try

        Finally
            TlsRefresh.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enables refresh and shows "selected … total" only when more than one row is selected;
    ''' otherwise refresh stays disabled and the count text is unchanged.
    ''' </summary>
    Private Sub DgvOptions()
        TlsRefresh.Enabled = False
        If DgvPkTaskLines.SelectedRows.Count > 1 Then
            TlsRefresh.Enabled = True
            Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = DgvPkTaskLines.SelectedRows.Count & resx.GetString("TobOutboundOrdersMsg1Alert") & DgvPkTaskLines.Rows.Count
            End Using
        End If
    End Sub

#End Region

#Region " VALIDATE FORM "

    ''' <summary>
    ''' Collects every problem found, separated by line feeds, so one message box lists both an
    ''' empty grid and a missing LPN. It returns False in either case.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim validate As Boolean = True
            Dim message As String = String.Empty

            Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                If DgvPkTaskLines.RowCount = 0 Then
                    message &= resx.GetString("TaskInProcessEmptyTaskAlert") & vbLf
                    validate = False
                End If

                If Lpn Is Nothing Then
                    message &= resx.GetString("TaskInProcessEmptyLpnAlert") & vbLf
                    validate = False
                End If

                If Not validate Then
                    MessageBox.Show(message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

            Return validate
        Catch ex As Exception
        Finally
        End Try
    End Function

#End Region

#Region " VARIABLES GLOBALES DE BUSQUEDA DGV1 "

    ''' <summary>
    ''' The select-all box that ApplyCustomStyleDG1 places in the task-line header.
    ''' </summary>
    Private ckBox As CheckBox = New CheckBox
    ''' <summary>
    ''' Index of the sort column. It is mapped to TPL_SEQUENCE whenever it points at Chk.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None
    ''' <summary>
    ''' Page size of the task-line grid, in rows.
    ''' </summary>
    Dim Range As Long = 20
    ''' <summary>
    ''' Zero-based offset of the first row on the current page.
    ''' </summary>
    Dim CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means nothing loaded yet; InitializeNavigator writes no range text while the value is
    ''' negative.
    ''' </summary>
    Dim EstimatedRowCount As Long = -1

#End Region

#Region " METODOS PARA TRABAJAR RANGOS DGV1 "

    ''' <summary>
    ''' Ticks or unticks every line to match the header box. When ticking, it fills QTY_SELECTED
    ''' with each line's remaining quantity; when unticking, QTY_SELECTED keeps its values.
    ''' </summary>
    Private Sub ckBox_CheckedChanged(sender As Object, e As EventArgs)
        Dim Qty As Decimal = 0.0
        Dim QtyProcess As Decimal = 0.0
        For i As Integer = 0 To DgvPkTaskLines.RowCount - 1
            DgvPkTaskLines.Rows.Item(i).Cells("Chk").Value = ckBox.Checked
            ' The remaining quantity is TPL_QTY minus TPL_QTY_SELECTED, fractions kept: 10 and 3
            ' give 7, and 10 and 2.5 give 7.5.
            Qty = Decimal.Parse(DgvPkTaskLines.Rows.Item(i).Cells("TPL_QTY").Value)
            ' Decimal.Parse needs numeric text in both quantity cells and throws FormatException
            ' otherwise.
            QtyProcess = Decimal.Parse(DgvPkTaskLines.Rows.Item(i).Cells("TPL_QTY_SELECTED").Value)
            If ckBox.Checked Then
                DgvPkTaskLines.Rows.Item(i).Cells("QTY_SELECTED").Value = Qty - QtyProcess
            End If
        Next

        ' Commits the cell being edited so the values set here are shown and are the ones BtnAdd
        ' reads.
        DgvPkTaskLines.EndEdit()

    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click

        Try
            Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If Not Lpn Is Nothing Then
                    If MessageBox.Show(String.Format(resx.GetString("TaskInProcessConfirmTask"), NameTaskType, Lpn.LPN_CODE), "Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Dim Aux As String = String.Empty
                        Dim QtySelected As String = ""
                        For Each row As DataGridViewRow In DgvPkTaskLines.Rows
                            ' A cell that was never ticked holds Nothing, which does not equal
                            ' True, so the row is skipped.
                            If row.Cells("Chk").Value = True Then
                                Dim VobPicklinkTaskline As VOB_PICKING_TASKLINES_VO1 = DirectCast(row.DataBoundItem, VOB_PICKING_TASKLINES_VO1)
                                If Aux <> String.Empty Then
                                    Aux += ";"
                                End If
                                QtySelected = row.Cells("QTY_SELECTED").Value
                                ' A quantity cleared by unticking holds an empty string and is
                                ' sent as 0.
                                If row.Cells("QTY_SELECTED").Value.ToString = "" Then
                                    QtySelected = "0"
                                End If
                                Aux += VobPicklinkTaskline.TPL_ID & ":" & QtySelected
                            End If
                        Next

                        ' Lpn is already known to be set here, so validation can only fail on an
                        ' empty line grid.
                        If ValidateForm() Then
                            If Not Aux = String.Empty Then
                                ServiceOutbound.SpProPickingManyLines(VobPickingTaskVo1.TPK_ID, Lpn.LPN_ID, Aux, ctx.UserName)
                                MessageBox.Show(String.Format(resx.GetString("TaskInProcessDoIt"), Lpn.LPN_CODE), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                ' Both grids reload from their first page so they show the
                                ' quantities after the picking call.
                                Search(True)
                                SearchLpn(True)
                            Else
                                MessageBox.Show(resx.GetString("TaskInProcessSelectItemAlert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            End If
                        End If
                    End If
                Else
                    MessageBox.Show(resx.GetString("TaskInProcessEmptyLpnAlert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " VARIABLES GLOBALES DE BUSQUEDA DGV2 "

    ''' <summary>
    ''' Sort column index for the LPN items grid. Unlike the task grid, it is never remapped.
    ''' </summary>
    Private SelectedColumnIndexLpn As Integer = 0
    Private SortGlyphDirectionLpn As SortOrder = SortOrder.None
    ''' <summary>
    ''' Page size of the LPN items grid, in rows.
    ''' </summary>
    Dim RangeLpn As Long = 50
    Dim CurrentIndexLpn As Long = 0
    ''' <summary>
    ''' -1 until the first items query, so the LPN range label stays blank until then.
    ''' </summary>
    Dim EstimatedRowCountLpn As Long = -1

#End Region

#Region " METODOS PARA TRABAJAR SPROCS DGV2"

    ''' <summary>
    ''' Disables all three buttons first, so they stay off when no LPN is loaded; exceptions here
    ''' are swallowed.
    ''' </summary>
    Private Sub DgvItemsOptions()
        Try
            BtnAdd.Enabled = False
            BtnOpen.Enabled = False
            BtnClose.Enabled = False

            ' Called at the end of SearchLpn, so with an LPN loaded it keeps the earlier rules: Add
            ' and Open only for tasks in state PS or AC, Open only while the LPN has no interface
            ' value, and Close unless that value is CI.
            If Not Lpn Is Nothing Then
                BtnAdd.Enabled = VobPickingTaskVo1.TSK_STATE = "PS" Or VobPickingTaskVo1.TSK_STATE = "AC"
                BtnOpen.Enabled = BtnAdd.Enabled And Lpn.LPN_INTERFACE Is Nothing
                ' A Nothing interface value compares unequal to "CI" in a Visual Basic string
                ' comparison, so Close is enabled for an LPN with no interface value.
                BtnClose.Enabled = Lpn.LPN_INTERFACE <> "CI"
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed code within the context's owner and depot and replaces Lpn, so a failed
    ''' lookup leaves Lpn as Nothing and the LPN actions refuse to run.
    ''' </summary>
    Private Sub GetLpn()
        Lpn = ServiceOutbound.VinLpnsVo6GetByCode(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtLpnCode.Text)
        If Not Lpn Is Nothing Then
            LblLpnCodeValue.Text = Lpn.LPN_CODE
            LblLpnLocation.Text = Lpn.LPN_LOCATION
            ' The interface label changes only when the LPN has an interface value.
            If Not Lpn.LPN_INTERFACE Is Nothing Then
                LblInterfaceLpn.Text = Lpn.LPN_INTERFACE
                If Lpn.LPN_INTERFACE = "CI" Then
                    BtnClose.Enabled = False
                End If
            End If
        Else
            LblLpnCodeValue.Text = ""
            LblLpnLocation.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Reloads the LPN and one page of its items. GetLpn runs first because the buttons and the
    ''' grid depend on whether the code was found.
    ''' </summary>
    Private Sub SearchLpn(Initialize As Boolean)
        Try

            Dim _items As List(Of VIN_LPNITEMS_VO4)
            Dim SortExpression As String = ""
            Dim WHERE As String = ""
            Dim CodeLpn As String = ""

            Try
                Me.Cursor = Cursors.WaitCursor

                If Initialize Then
                    CurrentIndexLpn = 0
                End If

                ' SelectedColumnIndexLpn starts at 0, so the first search sorts by whichever
                ' column comes first in DgvItems.
                SortGlyphDirectionLpn = DgvItems.Columns(SelectedColumnIndexLpn).HeaderCell.SortGlyphDirection
                SortExpression = DgvItems.Columns(SelectedColumnIndexLpn).Name
                If DgvItems.Columns(SelectedColumnIndexLpn).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                    SortExpression = SortExpression + " " + SortOrder.Ascending.ToString
                Else
                    SortExpression = SortExpression + " " + SortOrder.Descending.ToString
                End If

                GetLpn()

                If Not Lpn Is Nothing Then

                    ' DgvItemsOptions at the end of this branch sets Open again, so its state is
                    ' the one that stays.
                    BtnOpen.Enabled = IIf(Lpn.LPN_INTERFACE Is Nothing, True, False)

                    ' Items are fetched by the text in the box, not by Lpn.LPN_CODE.
                    DgvItems.DataSource = ServiceOutbound.VinLpnItemsVo2GetByCode(TxtLpnCode.Text, CurrentIndexLpn, RangeLpn, SortExpression, EstimatedRowCountLpn)

                    InitializeNavigatorLpn()

                    DgvItems.Columns(SelectedColumnIndexLpn).HeaderCell.SortGlyphDirection = SortGlyphDirectionLpn

                    ' Example: CurrentIndexLpn 50, RangeLpn 50 and a count of 60 give "51-60 …
                    ' 60".
                    If EstimatedRowCountLpn = 0 Then
                        LblRangeLpn.Text = String.Format("{0}-{1} {2} {3}", CurrentIndexLpn, Math.Min(CurrentIndexLpn + RangeLpn, EstimatedRowCountLpn), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCountLpn)
                    Else
                        LblRangeLpn.Text = String.Format("{0}-{1} {2} {3}", CurrentIndexLpn + 1, Math.Min(CurrentIndexLpn + RangeLpn, EstimatedRowCountLpn), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCountLpn)
                    End If
                    DgvItemsOptions()

                Else
                    ' When the code is not found, the grid is emptied and Open is disabled; the
                    ' other buttons keep their state.
                    LblLpnCodeValue.Text = ""
                    DgvItems.DataSource = New List(Of VIN_LPNITEMS_VO4)
                    BtnOpen.Enabled = False
                End If

            Catch ex As Exception
                ShowError(ex)
            End Try

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " METODOS PARA BUSQUEDA LPN "

    Private Sub BtnSearchLpn_Click(sender As Object, e As EventArgs) Handles BtnSearchLpn.Click
        SearchLpn(True)
    End Sub

    ''' <summary>
    ''' Pressing Enter in the code box runs the same first-page search as the button.
    ''' </summary>
    Private Sub TxtLpnCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLpnCode.KeyUp
        If e.KeyValue = Keys.Enter Then
            SearchLpn(True)
        End If
    End Sub

#End Region

#Region " METODOS PARA ORDENAR EL DGV1 "

    ''' <summary>
    ''' Chooses the sort column, maps Chk and TPL_SEQUENCE both to TPL_SEQUENCE, then flips its
    ''' glyph. Ascending becomes Descending, and None or Descending becomes Ascending.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try
            If DGV.Columns(e.ColumnIndex).Name = "Chk" Or DGV.Columns(e.ColumnIndex).Name = "TPL_SEQUENCE" Then
                SelectedColumnIndex = DgvPkTaskLines.Columns("TPL_SEQUENCE").Index
            Else
                SelectedColumnIndex = e.ColumnIndex
            End If


            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)

            ' Reloads from the first page, since the rows on the current page belong to the old
            ' order.
            Search(True)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub DgvPkTaskLines_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvPkTaskLines.ColumnHeaderMouseClick

        SortDatagridView1(DgvPkTaskLines, sender, e)

    End Sub

#End Region

#Region " METODOS PARA TRABAJAR RANGOS DGV1 "

    ''' <summary>
    ''' Sets the task-grid paging buttons and range text from the current counts. Example with a
    ''' count of 45 and Range 20: offset 20 enables both Previous and Next (45 &gt; 40), while
    ''' offset 40 disables Next (45 &gt; 60 is false).
    ''' </summary>
    Private Sub InitializeNavigator()

        LblRange.Text = String.Empty

        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        If EstimatedRowCount >= 0 Then

            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                If Range <> 0 Then
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                Else
                    LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, EstimatedRowCount, Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the current page without resetting the offset.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    ''' <summary>
    ''' Steps back one page and clamps at 0. An offset of 20 becomes 0; at 0 the step would go to
    ''' -20, so the offset stays 0 and the button is disabled.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        If CurrentIndex - Range >= 0 Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' Advances only while another page starts below the total. With a count of 45 and Range 20,
    ''' offset 20 moves to 40, then 60 &lt; 45 fails and the same page reloads.
    ''' </summary>
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click

        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region

#Region " METODOS PARA ORDENAR EL DGV2 "

    ''' <summary>
    ''' Sorts by whichever column was clicked, flipping its glyph the same way as the task grid, and
    ''' reloads the first page of items.
    ''' </summary>
    Private Sub SortDatagridViewLpn(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try
            SelectedColumnIndexLpn = e.ColumnIndex
            DGV.Columns(SelectedColumnIndexLpn).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexLpn).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            SearchLpn(True)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub DgvItems_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvItems.ColumnHeaderMouseClick

        SortDatagridViewLpn(DgvItems, sender, e)

    End Sub

#End Region

#Region " METODOS PARA TRABAJAR RANGOS DGV2 "

    ''' <summary>
    ''' Works like InitializeNavigator but uses the LPN grid's fields. With RangeLpn 50 and a count
    ''' of 60, offset 0 enables Next because 60 &gt; 50.
    ''' </summary>
    Private Sub InitializeNavigatorLpn()

        LblRangeLpn.Text = String.Empty

        BtnRefreshLpn.Enabled = EstimatedRowCountLpn <> 0
        BtnPreviousRangeLpn.Enabled = CurrentIndexLpn <> 0
        BtnNextRangeLpn.Enabled = EstimatedRowCountLpn > CurrentIndexLpn + RangeLpn

        If EstimatedRowCountLpn >= 0 Then

            If EstimatedRowCountLpn = 0 Then
                LblRangeLpn.Text = String.Format("{0}-{1} {2} {3}", CurrentIndexLpn, Math.Min(CurrentIndexLpn + RangeLpn, EstimatedRowCountLpn), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCountLpn)
            Else
                If RangeLpn <> 0 Then
                    LblRangeLpn.Text = String.Format("{0}-{1} {2} {3}", CurrentIndexLpn + 1, Math.Min(CurrentIndexLpn + RangeLpn, EstimatedRowCountLpn), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCountLpn)
                Else
                    LblRangeLpn.Text = String.Format("{0}-{1} {2} {3}", CurrentIndexLpn + 1, EstimatedRowCountLpn, Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCountLpn)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the current item page only after a query has returned rows.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(sender As Object, e As EventArgs) Handles BtnRefreshLpn.Click
        If EstimatedRowCountLpn <> 0 Then
            SearchLpn(False)
        End If
    End Sub

    ''' <summary>
    ''' Steps back 50 rows and clamps the offset at 0 before reloading.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(sender As Object, e As EventArgs) Handles BtnPreviousRangeLpn.Click
        If CurrentIndexLpn - RangeLpn >= 0 Then
            CurrentIndexLpn -= RangeLpn
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndexLpn = 0
        End If
        SearchLpn(False)
    End Sub

    ''' <summary>
    ''' Moves forward 50 rows only if the next page starts below the total; otherwise it reloads the
    ''' same page.
    ''' </summary>
    Private Sub BtnNextRangeLpn_Click(sender As Object, e As EventArgs) Handles BtnNextRangeLpn.Click
        If CurrentIndexLpn + RangeLpn < EstimatedRowCountLpn Then
            CurrentIndexLpn += RangeLpn
        Else
            BtnNextRangeLpn.Enabled = False
        End If
        SearchLpn(False)
    End Sub

#End Region

    ''' <summary>
    ''' Asks for confirmation, then calls the open procedure with the task id, the LPN id and the
    ''' user. Only Lpn and its labels are reloaded; the item grid and buttons keep their state until
    ''' the next SearchLpn.
    ''' </summary>
    Private Sub BtnOpen_Click(sender As Object, e As EventArgs) Handles BtnOpen.Click
        Try
            If Not Lpn Is Nothing Then
                Me.Cursor = Cursors.WaitCursor
                Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    If MessageBox.Show(String.Format(resx.GetString("TaskInProcessConfirmOpenLpnAlert"), Lpn.LPN_CODE), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ServiceOutbound.SpOpenLpnPickingTask(VobPickingTaskVo1.TPK_ID, Lpn.LPN_ID, ctx.UserName)
                        GetLpn()
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded LPN and a selected item row. It casts the row's bound item to the task type
    ''' and shows a new TaskInProcessForm for it as a modal dialog.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Try
            If Not Lpn Is Nothing Then
                Me.Cursor = Cursors.WaitCursor
                If DgvItems.SelectedRows.Count > 0 Then

                    Dim _DgvOrdersVo1 As VOB_PICKING_TASKS_VO3 = CType(DgvItems.SelectedRows(0).DataBoundItem, VOB_PICKING_TASKS_VO3)
                    Dim frm As TaskInProcessForm = New TaskInProcessForm(ctx, _DgvOrdersVo1)


                    If frm.ShowDialog() = DialogResult.OK Then

                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' CommitEdit runs first so the checkbox cell's Value already reflects this click when it is
    ''' read below.
    ''' </summary>
    Private Sub DgvPkTaskLines_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPkTaskLines.CellContentClick
        Me.DgvPkTaskLines.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Dim Qty As Decimal = 0.0
        Dim QtyProcess As Decimal = 0.0
        If e.ColumnIndex = DgvPkTaskLines.Columns("Chk").Index Then
            If DgvPkTaskLines.Rows.Item(e.RowIndex).Cells("Chk").Value = True Then
                Qty = Decimal.Parse(DgvPkTaskLines.Rows.Item(e.RowIndex).Cells("TPL_QTY").Value)
                QtyProcess = Decimal.Parse(DgvPkTaskLines.Rows.Item(e.RowIndex).Cells("TPL_QTY_SELECTED").Value)
                ' Example: TPL_QTY 10 and TPL_QTY_SELECTED 4 put 6 in QTY_SELECTED.
                DgvPkTaskLines.Rows.Item(e.RowIndex).Cells("QTY_SELECTED").Value = Qty - QtyProcess
            Else
                ' Unticking clears the quantity; if the row were sent, BtnAdd would turn this
                ' empty value into 0.
                DgvPkTaskLines.Rows.Item(e.RowIndex).Cells("QTY_SELECTED").Value = ""
            End If
        End If
    End Sub

    Private Sub DgvPkTaskLines_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPkTaskLines.CellEndEdit
    End Sub

    Private Sub LblLpnCodeValue_Click(sender As Object, e As EventArgs) Handles LblLpnCodeValue.Click

    End Sub
End Class
