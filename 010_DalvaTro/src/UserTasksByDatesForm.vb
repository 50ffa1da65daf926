' Builds a task report for the signed-in owner and depot from the filters a user picks on screen.
' On load, a background worker fetches the task types, and the task type combo is filled once the
' worker completes. Clicking search, or pressing Enter in the user box or the type combo, does
' four things: it picks one of two embedded report layouts, passes localized labels as report
' parameters, queries the task rows with the current filters, and binds those rows plus the owner
' record to the viewer. Every label comes from the same language resource file, which is opened
' afresh each time it is needed.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports FensaLia

Public Class UserTasksByDatesForm

    ''' <summary>
    ''' Supplies the owner and depot ids and names for both the query and the report parameters, so
    ''' Owner and Depot must be set before a search runs.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports

#Region "Background"

    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted, and
    ''' it stays Nothing if the fetch fails.
    ''' </summary>
    Private TaskTypes As List(Of TMT_TASK_TYPES_VL)

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized

        ctx = _ctx
        SetResources()
    End Sub

    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is already running, so
        ' a second start request is simply ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()           ' Start Async
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs on a separate thread.
            ' Do some work here that takes substantial time
            TaskTypes = ServiceReports.TmtTaskTypesGetCList
        Catch ex As Exception
            ' The exception is caught here, so RunWorkerCompleted still fires normally, with
            ' TaskTypes left unset.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread so as to have access to Controls

        Try
            ' If TaskTypes is Nothing, or the list is empty so SelectedIndex 0 is out of range,
            ' the exception lands in the Catch below and is only written to debug output.
            CmbTaskTypes.DataSource = TaskTypes.ToArray
            CmbTaskTypes.DisplayMember = "TTT_NAME"
            CmbTaskTypes.ValueMember = "TTT_ID"
            CmbTaskTypes.SelectedIndex = 0
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Runs in Finally, so search becomes available even when the task type list failed to
            ' load.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Load Resources"
    Private Sub SetResources()
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("UserTaskFormLbl")

            LblTitle.Text = rs.GetString("VmtTaskUserByDatesTitleQueryLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")

            LblTaskTypeId.Text = rs.GetString("TmtTasksTypeLbl")
            GrpStates.Text = rs.GetString("TmtTasksStateLbl")
            LblUser.Text = rs.GetString("TmtTasksUserLbl")

            ChkAllStates.Text = rs.GetString("TmtTasksAllStatesLbl")
            ChkPending.Text = rs.GetString("TmtTasksPendingStateLbl")
            ChkActive.Text = rs.GetString("TmtTasksActiveStateLbl")
            ChkPaused.Text = rs.GetString("TmtTasksPausedStateLbl")
            ChkWorkInProcess.Text = rs.GetString("TmtTasksWIPStateLbl")
            ChkCompleted.Text = rs.GetString("TmtTasksCompleteStateLbl")
            ChkCanceled.Text = rs.GetString("TmtTasksCanceledStateLbl")

            LblReportSimple.Text = rs.GetString("ReportSimpleLb")
            ChkReportSimple.Text = rs.GetString("ReportSimpleNoLb")

            GrpDates.Text = rs.GetString("TmtTasksDatesGrp")
            ChkDates.Text = rs.GetString("TmtTasksChkDatesLbl")
            LblDateCreateBegin.Text = rs.GetString("TmtTasksCreatedBeginLbl")
            LblDateCreateEnd.Text = rs.GetString("TmtTasksCreatedEndLbl")

            LblPathMenu.Text = rs.GetString("UserTasksByDatesFormPathMenuLbl")
        End Using
    End Sub
#End Region

    Private Sub RefreshReport()
        Try
            Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True


            ' VIEW
            If ChkReportSimple.Checked Then
                ' The layout has to be chosen before SetParameters below, because the parameters
                ' are applied to whichever report is loaded at that moment.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.UserTasksByDatesSimple.rdlc"
            Else
                ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.UserTasksByDates.rdlc"
            End If

            Using rs As New ResXResourceSet(My.Resources.langFile)
                ' Report Parameters 
                Dim reportParameters As New List(Of ReportParameter)
                reportParameters.Add(New ReportParameter("TitleLbl", rs.GetString("VmtTaskUserByDatesTitleQueryLbl")))
                reportParameters.Add(New ReportParameter("ProcessDateLbl", rs.GetString("DefaultRdclProcessDateLbl")))
                reportParameters.Add(New ReportParameter("ProcessTimeLbl", rs.GetString("DefaultRdclProcessTimeLbl")))
                reportParameters.Add(New ReportParameter("DepotNameLbl", rs.GetString("DefaultRdclDepotNameLbl")))
                reportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                reportParameters.Add(New ReportParameter("OwnerNameLbl", rs.GetString("DefaultRdclOwnerNameLbl")))
                reportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                reportParameters.Add(New ReportParameter("TypeTaskLbl", rs.GetString("TmtUserTasksTypeTaskLbl")))
                reportParameters.Add(New ReportParameter("CreatedOnLbl", rs.GetString("TmtUserTasksCreatedOnLbl")))
                reportParameters.Add(New ReportParameter("UserNameLbl", rs.GetString("TmtUserTasksUserNameLbl")))
                reportParameters.Add(New ReportParameter("TaskStateLbl", rs.GetString("TmtUserTasksUserTaskStateLbl")))
                reportParameters.Add(New ReportParameter("TotalLbl", rs.GetString("TmtUserTasksUserTotalLbl")))
                reportParameters.Add(New ReportParameter("PageNumberLbl", rs.GetString("DefaultRdclPageNumberLbl")))
                Dim copyright = String.Format(rs.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                reportParameters.Add(New ReportParameter("CopyrightLbl", copyright))
                ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray())
            End Using

            'Data...
            Dim selectedUser As Long = 0
            ' The value of the task type combo is passed to the query in the third argument; 0 is
            ' left in place when the combo's value is 0.
            If CmbTaskTypes.SelectedValue <> 0 Then
                selectedUser = CmbTaskTypes.SelectedValue
            End If
            Dim IsDateCreated As Boolean = ChkDates.Checked
            ' Only the date part of each picker is kept, so both bounds start at midnight.
            Dim dateBegin As Date = New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim dateEnd As Date = New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)
            ' The end date is sent as the day after the one chosen, so an end of day 5 becomes day
            ' 6 at midnight, which lies past every time on day 5. The checkbox states and the user
            ' text are passed as they stand.
            Dim oRs = ServiceReports.TmtTaskUsersV03GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, selectedUser, ChkAllStates.Checked, ChkPending.Checked, ChkActive.Checked, ChkPaused.Checked, ChkWorkInProcess.Checked, ChkCompleted.Checked, ChkCanceled.Checked, TxtUser.Text, IsDateCreated, dateBegin, dateEnd.AddDays(1))
            ' Without this, every search would add another pair of DataSet1 and DataSet2 sources
            ' on top of the earlier ones.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim rd As New ReportDataSource("DataSet1", oRs)
            ReportViewer1.LocalReport.DataSources.Add(rd)

            ' The owner is wrapped in a one-item list because a ReportDataSource takes a
            ' collection of rows.
            Dim oRsOwner = New List(Of TMT_OWNERS)
            oRsOwner.Add(ctx.Owner)
            Dim rdOwner As New ReportDataSource("DataSet2", oRsOwner)
            ReportViewer1.LocalReport.DataSources.Add(rdOwner)

            ' Local processing is refreshed first so that the viewer's redraw uses the new layout,
            ' parameters and data.
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub UserTasksByDatesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartWorker1()
        ' Runs while the worker is still loading task types, before any search has bound data.
        ReportViewer1.RefreshReport()
    End Sub


    ''' <summary>
    ''' One handler serves both controls, so Enter in either one runs the same search.
    ''' </summary>
    Private Sub TxtUser_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUser.KeyUp, CmbTaskTypes.KeyUp
        If e.KeyCode = Keys.Enter Then RefreshReport()
    End Sub

    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        ' The same checkbox state is sent to the query as IsDateCreated, which keeps the pickers'
        ' enabled state consistent with that flag.
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub

    Private Sub ChkReportSimple_CheckedChanged(sender As Object, e As EventArgs) Handles ChkReportSimple.CheckedChanged
        Using rs As New ResXResourceSet(My.Resources.langFile)
            ' The label is swapped so that it shows the current yes or no state of the simple
            ' layout option.
            If ChkReportSimple.Checked Then
                ChkReportSimple.Text = rs.GetString("ReportSimpleYesLb")
            Else
                ChkReportSimple.Text = rs.GetString("ReportSimpleNoLb")
            End If
        End Using
    End Sub
End Class
