' Shows a summary-of-insurances report for the current owner and depot over a date range picked on
' the form. The constructor maximizes the window, keeps the security context and applies localized
' captions. Loading the form only refreshes the viewer. Clicking the search button runs
' RefreshReport, which sets localized parameters, fetches rows from the reports service for the
' context's owner and depot, binds them with the owner record, and renders the report.
Imports FensaLia

Public Class InsurancesForm

    ''' <summary>
    ''' Supplies the Owner and Depot read by RefreshReport; assigned only in the constructor.
    ''' </summary>
    Dim ctx As SecurityContext
    ''' <summary>
    ''' Each form instance creates its own reports service.
    ''' </summary>
    Dim ServiceReports As IServiceReports = New ServiceReports


    Public Sub New(ByRef _ctx As SecurityContext)


        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ctx = _ctx
        SetResources()

    End Sub


    ''' <summary>
    ''' Sets no data or parameters; the report is filled only when a search is run.
    ''' </summary>
    Private Sub SeccionesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception

            MessageBox.Show("Error; " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    Private Sub SetResources()
        ' Disposed at the end of the block, after every caption has been read.
        Using rm As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Text = rm.GetString("SummaryInsuranceFrmLbl")
            Me.LblTitle.Text = rm.GetString("SummaryInsuranceTitleQueryLbl")
            Me.BtnSearch.Text = rm.GetString("AppSearchBtn")
            Me.LblDateBegin.Text = rm.GetString("SummaryInsuranceDateBeginLbl")
            Me.LblDateEnd.Text = rm.GetString("SummaryInsuranceDateEndLbl")
            Me.LblPathMenu.Text = rm.GetString("SummaryInsurancePathMenuLbl")
        End Using
    End Sub


    Private Sub RefreshReport()

        Try
            ReportViewer1.Visible = True
            Cursor = Cursors.WaitCursor

            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.SummaryInsurances.rdlc"

            ' Rebuilding from year, month and day drops the time of day, so 14:35 on the 3rd
            ' becomes midnight on the 3rd.
            Dim startDate As Date = New DateTime(DtpStartDate.Value.Year, DtpStartDate.Value.Month, DtpStartDate.Value.Day)
            Dim endDate As Date = New DateTime(DtpEndDate.Value.Year, DtpEndDate.Value.Month, DtpEndDate.Value.Day)

            Using rm As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

                Dim par As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", rm.GetString("SummaryInsurancesTitleLbl")))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("DptNameLbl", ctx.Depot.DPT_NAME))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnNameLbl", ctx.Owner.OWN_NAME))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("SmiStartDateLblValue", startDate.ToShortDateString))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("SmiEndDateLblValue", endDate.ToShortDateString))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", rm.GetString("DefaultRdclPageNumberLbl")))

                Dim copyr As String = String.Format(rm.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                par.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", copyr))

                ReportViewer1.LocalReport.SetParameters(par.ToArray)

            End Using


            ' Adding one day passes midnight after the chosen end day, so the range reaches past
            ' every time on that day. For example, an end date of the 15th is sent as the 16th at
            ' 00:00.
            Dim results As List(Of TIN_SUMMARY_INSURANCES) = ServiceReports.TinInsurancesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, startDate, endDate.AddDays(1))
            ' Clearing first keeps repeated searches from piling up sources with the same names.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim RdSource As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", results)
            ReportViewer1.LocalReport.DataSources.Add(RdSource)


            ' The owner is wrapped in a one-item list because the report data source is bound to a
            ' collection.
            Dim rdlcOwn As New List(Of TMT_OWNERS)
            rdlcOwn.Add(ctx.Owner)
            Dim rdSourceOwn As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", rdlcOwn)
            ReportViewer1.LocalReport.DataSources.Add(rdSourceOwn)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Restores the cursor when an error stops the method before the normal reset.
            Cursor = Cursors.Default
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' This is the only path that loads data into the report.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Me.RefreshReport()
    End Sub
End Class
