' Builds a local RDLC report of outbound lines for the current owner and depot, filtered by SKU,
' process id, process description and an optional creation-date range. A search disables the
' button, sends localized header labels to the report as parameters, queries the reports service,
' then binds the result as DataSet1 and the owner as DataSet2 before rendering. On load, a
' background worker fetches the owner's units of measure into a field and then re-enables the
' search button. The security context passed to the constructor supplies the owner and depot for
' every query and header.
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms

Public Class OutboundOrdersBookingTransportForm
    ''' <summary>
    ''' Assigned in the constructor and read by both the report search and the background worker, so
    ''' it must be set before either runs.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        ' Runs after InitializeComponent because the labels it sets exist only once the designer
        ' has created them.
        SetResources()

    End Sub

    ''' <summary>
    ''' Some captions come from the language resource set by key, while others are fixed Spanish
    ''' literals that do not change with the language file.
    ''' </summary>
    Private Sub SetResources()
        Using res = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = res.GetString("TinOutboundOrdersBookingNameFrm")
            LblTitle.Text = "Informe de Separación de Pedidos por Transporte"

            BtnSearch.Text = res.GetString("AppSearchBtn")

            LblProcessId.Text = "Id Proceso:"
            LblProcessDescription.Text = "Desc. Proceso"
            lblSku.Text = "Sku:"
            LblDateCreateBegin.Text = res.GetString("TinOutboundOrdersBookingOrderCreatedBeginLb")
            LblDateCreateEnd.Text = res.GetString("TinOutboundOrdersBookingOrderCreatedEndLb")

            LblPathMenu.Text = res.GetString("TinOutboundOrdersBookingPathMenuLbl")

        End Using

    End Sub


#Region "Refresh Grid"

    Private Sub RefreshReport()
        Try
            ' The button and cursor are restored in Finally, so a failed search still leaves the
            ' form usable.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True
            ' The report is chosen first because SetParameters below checks the names against this
            ' embedded report definition.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.OutbondLinesProcess.rdlc"


            'Set Header Parameters
            Using resFile = New Global.System.Resources.ResXResourceSet(My.Resources.langFile)

                Dim reportParameters As New List(Of ReportParameter)
                reportParameters.Add(New ReportParameter("ProcessDateLbl", resFile.GetString("DefaultRdclProcessDateLbl")))
                reportParameters.Add(New ReportParameter("ProcessTimeLbl", resFile.GetString("DefaultRdclProcessTimeLbl")))
                reportParameters.Add(New ReportParameter("DepotNameLbl", resFile.GetString("PackingSlipRdclDepotNameLbl")))
                reportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                reportParameters.Add(New ReportParameter("OwnerNameLbl", resFile.GetString("PackingSlipRdclOwnerNameLbl")))
                reportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                reportParameters.Add(New ReportParameter("SkuLbl", resFile.GetString("PickingRdclSkuLbl")))
                reportParameters.Add(New ReportParameter("DesciptionLbl", resFile.GetString("PickingRdclDescriptionLbl")))
                reportParameters.Add(New ReportParameter("OolQtyLbl", resFile.GetString("OutboundProcessOolQtyLbl")))
                reportParameters.Add(New ReportParameter("OolQtyDeliveryLbl", resFile.GetString("OutboundProcessOolQtyDeliveryLbl")))
                reportParameters.Add(New ReportParameter("TotalLbl", resFile.GetString("PickingTotalLbl")))
                reportParameters.Add(New ReportParameter("QtyInbound", resFile.GetString("PickingInboundQtuLbl")))
                reportParameters.Add(New ReportParameter("OolQtyCollectedbl", resFile.GetString("OutboundProcessOolQtyCollectedLbl")))
                reportParameters.Add(New ReportParameter("OolQtyPackedLbl", resFile.GetString("OutboundProcessOolQtyPackedLbl")))
                reportParameters.Add(New ReportParameter("OolQtyBookedLbl", resFile.GetString("OutboundProcessOolQtyBookedLbl")))
                reportParameters.Add(New ReportParameter("QtyTskLbl", resFile.GetString("OutboundProcessQtyTskLbl")))

                ' The process state is always sent as the fixed value "1"; the form has no control
                ' for it.
                reportParameters.Add(New ReportParameter("ProcessState", "1"))
                reportParameters.Add(New ReportParameter("PageNumberLbl", resFile.GetString("DefaultRdclPageNumberLbl")))
                Dim Copyright As String = String.Format(resFile.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                reportParameters.Add(New ReportParameter("CopyrightLbl", Copyright))

                ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray)

            End Using

            ' Empty text sends 0 to the service, while non-numeric text makes CLng throw, which
            ' the Catch below reports in a message box.
            Dim PrcId As Int64 = 0
            If TxtProcessId.Text.Trim <> "" Then
                PrcId = CLng(TxtProcessId.Text)
            End If

            Dim chkDate As Boolean = ChkDates.Checked
            ' Rebuilding the dates from year, month and day drops the time of day the pickers
            ' carry.
            Dim dateFrom As Date = New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim dateTo As Date = New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)
            ' The end bound is midnight after the chosen end day, so an end date of 5 March is
            ' sent as 6 March 00:00. chkDate tells the service whether to apply the range at all.
            Dim ol = ServiceReports.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtSku.Text, PrcId, txtProcessDescription.Text, chkDate, dateFrom, dateTo.AddDays(1))

            ' Clearing first stops a repeated search from adding a second DataSet1 and DataSet2.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim ReportDataSource1 As New ReportDataSource("DataSet1", ol)
            ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)

            ' ReportDataSource takes a collection, so the single owner is wrapped in a one-item
            ' list.
            Dim owner As New List(Of FensaLia.TMT_OWNERS)
            owner.Add(ctx.Owner)

            Dim ReportDataSource2 As New ReportDataSource("DataSet2", owner)
            ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        RefreshReport()

    End Sub

    Private Sub OutboundOrdersBookingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'BackWork
        Try
            ' Starts the units-of-measure fetch without blocking the form from showing.
            StartWorker1()
            ReportViewer1.RefreshReport()
        Catch ex As Exception

            Throw ex
        End Try
    End Sub

    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TxtOrder_KeyUp(sender As Object, e As KeyEventArgs)
        ' Enter runs the same search as the button.
        If (e.KeyCode = Keys.Enter) Then
            RefreshReport()
        End If
    End Sub

    Private Sub TxtOrder_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Setting Handled to True suppresses the typed character, so the helper's result decides
        ' whether the key reaches the box.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)

    End Sub

    Private Sub ChkDates_CheckedChanged_1(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        ' The date pickers are enabled only while the checkbox is checked, which matches the
        ' chkDate flag sent to the service.
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub


#Region "Background Worker"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker


    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second start while it is busy
        ' does nothing.
        If Me.BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Any exception is swallowed, so if the service fails, Uoms keeps its
    ''' previous value, which is Nothing on first load.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Do some time-consuming work on this thread.
            Uoms = ServiceReports.TinUomsGetCList(ctx.Owner.OWN_ID, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This event is raised back on the thread that started the worker, which here is the UI
    ''' thread, so it can update the button and cursor directly.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            FlatLoad = True
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Becomes True once the background load has completed.
    ''' </summary>
    Private FlatLoad As Boolean
    ''' <summary>
    ''' Holds the owner's units of measure once the background worker's service call succeeds.
    ''' </summary>
    Private Uoms As List(Of TIN_UOMS_VL)

End Class
