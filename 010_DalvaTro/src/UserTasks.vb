' A maximized WinForms screen that filters user tasks by the context's owner and depot, task type,
' state checkboxes, user text and optional creation dates, and shows the result in a local RDLC
' report. On load, a background worker fetches the task types into a field. Its completion handler
' binds them to the type combo, enables the search button and restores the cursor. Search, or
' Enter in the user box or type combo, runs RefreshReport. RefreshReport sets localized report
' parameters, reads the filters, calls the reports service and binds two data sources before
' re-rendering.
Imports System.Globalization
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports FensaLia

Public Class UserTasks
    ''' <summary>
    ''' Security context kept for the form's lifetime; RefreshReport reads Owner and Depot from it
    ''' both as query filters and as report header values.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Shared by the worker's DoWork, which runs on a background thread, and by RefreshReport on
    ''' the UI thread.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports
#Region "Constructor"
    Public Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        WindowState = FormWindowState.Maximized

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        ' Runs after InitializeComponent because it writes text into the controls created there.
        SetResources()
    End Sub
#End Region

#Region "Background Work"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Starts BackgroundWorker
    ''' </summary>
    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is running, so a call
        ' made during a load is ignored instead of failing.
        If BackgroundWorker1.IsBusy = False Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Written in DoWork and read in RunWorkerCompleted; it stays Nothing if the first fetch fails.
    ''' </summary>
    Dim TaskTypes As List(Of TMT_TASK_TYPES_VL)
    ''' <summary>
    ''' DoWork handler
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            TaskTypes = ServiceReports.TmtTaskTypesGetCList()
        Catch ex As Exception
            ' The exception is handled here, so RunWorkerCompleted still runs without an Error and
            ' finds TaskTypes unset.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' RunWorkerCompleted handler
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' When TaskTypes is Nothing, ToArray throws, and an empty list makes SelectedIndex = 0
            ' throw; both are only written to debug output below.
            CmbTaskTypes.DataSource = TaskTypes.ToArray
            CmbTaskTypes.DisplayMember = "TTT_NAME"
            ' TTT_ID becomes the combo's SelectedValue, which RefreshReport passes to the service
            ' as the task type.
            CmbTaskTypes.ValueMember = "TTT_ID"
            CmbTaskTypes.SelectedIndex = 0
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' In Finally, so search becomes enabled even when binding the task types failed.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    Private Sub MaterialTransactionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The worker runs asynchronously, so the viewer refresh below happens without waiting
            ' for the task types.
            StartWorker1()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#Region "Resourcer"
    Private Sub SetResources()
        ' The resource set is built from the language file and disposed at the end of the block; a
        ' missing key gives Nothing and leaves that control's text empty.
        Using ResManager = New ResXResourceSet(My.Resources.langFile)
            Text = ResManager.GetString("UserTaskFormLbl")
            LblTitle.Text = ResManager.GetString("VmtTaskUserTitleQueryLbl")

            BtnSearch.Text = ResManager.GetString("AppSearchBtn")
            ' labels
            LblTaskTypeId.Text = ResManager.GetString("TmtTasksTypeLbl")
            GrpStates.Text = ResManager.GetString("TmtTasksStateLbl")
            LblUser.Text = ResManager.GetString("TmtTasksUserLbl")
            ChkAllStates.Text = ResManager.GetString("TmtTasksAllStatesLbl")
            ChkPending.Text = ResManager.GetString("TmtTasksPendingStateLbl")
            ChkActive.Text = ResManager.GetString("TmtTasksActiveStateLbl")
            ChkPaused.Text = ResManager.GetString("TmtTasksPausedStateLbl")
            ChkWorkInProcess.Text = ResManager.GetString("TmtTasksWIPStateLbl")
            ChkCompleted.Text = ResManager.GetString("TmtTasksCompleteStateLbl")
            ChkCanceled.Text = ResManager.GetString("TmtTasksCanceledStateLbl")

            GrpDates.Text = ResManager.GetString("VinLpnBookingVo3GrpDatesLb")
            ChkDates.Text = ResManager.GetString("VinLpnBookingVo3ChkDatesLb")
            LblDateCreateBegin.Text = ResManager.GetString("VinLpnBookingVo3CreatedBeginLb")
            LblDateCreateEnd.Text = ResManager.GetString("VinLpnBookingVo3CreatedEndLb")

            LblPathMenu.Text = ResManager.GetString("InventoryItemsFormPathMenuLbl")

        End Using
    End Sub
#End Region
#Region "Methods"
    ''' <summary>
    ''' Refresh data on Report
    ''' </summary>
    Private Sub RefreshReport()
        Try
            Me.Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True
            ' The report definition is chosen before SetParameters, because the parameters are
            ' checked against the parameters that report declares.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.UserTasks.rdlc"
            Using ResManager = New ResXResourceSet(My.Resources.langFile)
                Dim ReportParameters As New List(Of ReportParameter)()
                ReportParameters.Add(New ReportParameter("TitleLbl", ResManager.GetString("UserTasksFormTitleLbl")))
                ReportParameters.Add(New ReportParameter("ProcessDateLbl", ResManager.GetString("DefaultRdclProcessDateLbl")))
                ReportParameters.Add(New ReportParameter("ProcessTimeLbl", ResManager.GetString("DefaultRdclProcessTimeLbl")))
                ReportParameters.Add(New ReportParameter("DepotNameLbl", ResManager.GetString("DefaultRdclDepotNameLbl")))
                ReportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                ReportParameters.Add(New ReportParameter("OwnerNameLbl", ResManager.GetString("DefaultRdclOwnerNameLbl")))
                ReportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                ReportParameters.Add(New ReportParameter("TypeTaskLbl", ResManager.GetString("TmtUserTasksTypeTaskLbl")))

                ReportParameters.Add(New ReportParameter("UserNameLbl", ResManager.GetString("TmtUserTasksUserNameLbl")))
                ReportParameters.Add(New ReportParameter("TaskStateLbl", ResManager.GetString("TmtUserTasksUserTaskStateLbl")))
                ReportParameters.Add(New ReportParameter("TotalLbl", ResManager.GetString("TmtUserTasksUserTotalLbl")))

                ReportParameters.Add(New ReportParameter("PageNumberLbl", ResManager.GetString("DefaultRdclPageNumberLbl")))

                Dim Copyright = String.Format(ResManager.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                ReportParameters.Add(New ReportParameter("CopyrightLbl", Copyright))
                ReportViewer1.LocalReport.SetParameters(ReportParameters.ToArray)
            End Using

            'Get parameters from GUI
            Dim _TypeTask As Long = 0
            ' A selected value of 0 leaves _TypeTask at 0, and that 0 is still passed to the
            ' service as the type filter.
            If (CmbTaskTypes.SelectedValue <> 0) Then
                _TypeTask = CmbTaskTypes.SelectedValue
            End If

            Dim tasksStates As String = String.Empty

            tasksStates &= IIf(ChkPending.Checked, IIf(tasksStates = String.Empty, "PE", ",PE"), "")
            tasksStates &= IIf(ChkActive.Checked, IIf(tasksStates = String.Empty, "AC", ",AC"), "")
            tasksStates &= IIf(ChkWorkInProcess.Checked, IIf(tasksStates = String.Empty, "WP", ",WP"), "")
            tasksStates &= IIf(ChkPaused.Checked, IIf(tasksStates = String.Empty, "PS", ",PS"), "")
            tasksStates &= IIf(ChkCompleted.Checked, IIf(tasksStates = String.Empty, "CP", ",CP"), "")
            tasksStates &= IIf(ChkCanceled.Checked, IIf(tasksStates = String.Empty, "CA", ",CA"), "")
            tasksStates = IIf(ChkAllStates.Checked, "PE,AC,WP,PS,CP,CA", tasksStates)

            ' Rebuilding from year, month and day drops the time of day, so a picker value of
            ' 14:35 on a date becomes midnight of that date.
            Dim _DateIni As New DateTime(DtpDateStart.Value.Year, _
                                         DtpDateStart.Value.Month, _
                                         DtpDateStart.Value.Day)
            Dim _DateFin As New DateTime(DtpDateEnd.Value.Year,
                                         DtpDateEnd.Value.Month,
                                         DtpDateEnd.Value.Day)


            ' The dates are passed even when ChkDates is unchecked; that flag tells the service
            ' whether to apply them. Each state checkbox, including the all-states one, goes as
            ' its own Boolean.
            Dim myDs As List(Of VMT_TASKS_USERS_VO2) = ServiceReports.TmtTaskUsersVo2GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _
                                                                                             _TypeTask, _
                                                                                             ChkAllStates.Checked, ChkPending.Checked, _
                                                                                             ChkActive.Checked, ChkPaused.Checked, _
                                                                                             ChkWorkInProcess.Checked, ChkCompleted.Checked, _
                                                                                             ChkCanceled.Checked, _
                                                                                             TxtUser.Text, _
                                                                                             ChkDates.Checked, _DateIni, _DateFin)


            ' Cleared first so that repeated searches do not pile up DataSet1 and DataSet2
            ' entries; the names must match the datasets in the RDLC.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim datasource As New ReportDataSource("DataSet1", myDs)
            ReportViewer1.LocalReport.DataSources.Add(datasource)

            ' The single owner is wrapped in a one-item list because ReportDataSource binds to a
            ' collection.
            Dim myDs2 As New List(Of TMT_OWNERS)
            myDs2.Add(ctx.Owner)
            Dim datasource2 As New ReportDataSource("DataSet2", myDs2)
            ReportViewer1.LocalReport.DataSources.Add(datasource2)

            Me.ReportViewer1.LocalReport.Refresh()
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure while setting parameters, querying or binding is shown to the user and
            ' the viewer keeps its previous content.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Restores the cursor set at the start even when an error occurred.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Button Actions"
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub
    ''' <summary>
    ''' One handler serves both the user text box and the type combo, so Enter in either runs the
    ''' search.
    ''' </summary>
    Private Sub TxtUser_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUser.KeyUp, CmbTaskTypes.KeyUp
        If e.KeyCode = Keys.Enter Then RefreshReport()
    End Sub
    ''' <summary>
    ''' The pickers are enabled only while the date filter is checked; RefreshReport reads their
    ''' values either way.
    ''' </summary>
    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        DtpDateStart.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub
#End Region
End Class
