' Implements a search form for outbound warehouse tasks, rendered through an embedded local report
' in a ReportViewer. Filter text boxes, optional customer and city pickers, and an optional date
' range are read by RefreshReport. RefreshReport passes them with the security context's owner and
' depot IDs to the reports service. It then binds the returned rows and the current owner as the
' report's two data sources. The Search button, or Enter in any filter box, starts a search. The
' pick/clear button pairs for city and customer swap visibility so that only one of each pair is
' shown.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports DalvaTro.ServiceReports
Imports FensaLia

Public Class OutboundTasksForm
    Private ctx As SecurityContext
    ''' <summary>
    ''' The only data access on this form: RefreshReport's single call to
    ''' VobOutboundTasksVo3ByFilter supplies every row the report shows.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports()

    ''' <summary>
    ''' The city chosen in the picker dialog; RefreshReport sends 0 as the city filter while it is
    ''' Nothing.
    ''' </summary>
    Public oCities As TMT_CITIES
    ''' <summary>
    ''' The customer chosen in the picker dialog; like the city, Nothing is sent to the service as
    ''' ID 0.
    ''' </summary>
    Private oCustomer As VMT_CUSTOMERS_VO1
    Private FlatLoad As Boolean
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Public Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync raises InvalidOperationException when the worker is already running, so a
    ''' second call while busy simply returns.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Return
        End If

        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the worker ends, so it can re-enable Search, reset the cursor and
    ''' put focus in the task box.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            FlatLoad = True

        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtTasks.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        ' Loads the localized strings for the form caption and every label from the language
        ' resource file; the Using block disposes the resource set afterwards.
        Using rsxr As New ResXResourceSet(My.Resources.langFile)
            ' Me.Text is replaced with the localized form name.
            Me.Text = rsxr.GetString("TinOutboundTaksNameFrm")
            LblTitle.Text = rsxr.GetString("TinOutboundTaksTitleQueryLbl")
            BtnSearch.Text = rsxr.GetString("AppSearchBtn")
            LblTask.Text = rsxr.GetString("TinOutboundTaksTaskLbl")
            LblOutboundOrder.Text = rsxr.GetString("TinOutboundTaksOutboundOrderLbl")
            LblPurchase.Text = rsxr.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblPackingslip.Text = rsxr.GetString("TobPackingSlipNameLbl")
            LblProcess.Text = rsxr.GetString("TinOutboundTaksProcessLbl")
            LblCustomer.Text = rsxr.GetString("TinOutboundTaksCustomerLbl")
            LblCity.Text = rsxr.GetString("TinOutboundTaksCityLbl")
            GrpDates.Text = rsxr.GetString("TinOutboundOrdersBookingOrderGrpDatesLb")
            ChkDates.Text = rsxr.GetString("TinOutboundOrdersBookingOrderChkDatesLb")
            LblDateCreateBegin.Text = rsxr.GetString("TinOutboundOrdersBookingOrderCreatedBeginLb")
            LblDateCreateEnd.Text = rsxr.GetString("TinOutboundOrdersBookingOrderCreatedEndLb")
            LblPathMenu.Text = rsxr.GetString("TinOutboundTaksPathMenuLbl")
        End Using

    End Sub

    Private Sub RefreshReport()
        Try
            ' Search is disabled and a wait cursor shown for the duration; the Finally block
            ' restores both even when the service call or a conversion fails.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True

            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.OutboundTasks.rdlc"
            Dim rsxr As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Using rsxr

                ' Each parameter name must match one declared in the embedded report definition,
                ' and SetParameters applies them all at once.
                Dim mparameters As New List(Of ReportParameter)
                mparameters.Add(New ReportParameter("TitleLbl", rsxr.GetString("TinOutboundTaksTitleQueryLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateLbl", rsxr.GetString("DefaultRdclProcessDateLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessTimeLbl", rsxr.GetString("DefaultRdclProcessTimeLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", rsxr.GetString("DefaultRdclDepotNameLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", rsxr.GetString("DefaultRdclOwnerNameLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TaskIdLbl", rsxr.GetString("TinOutboundTaksTaskLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessIdLbl", rsxr.GetString("TinOutboundTaksProcessLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OutboundOrderLbl", rsxr.GetString("TinOutboundTaksOutboundOrderLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PurchaseLbl", rsxr.GetString("TobOutboundOrdersPurchaseOrderLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PackingSlipLbl", rsxr.GetString("TobPackingSlipNameLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PcoCreatedOnLbl", rsxr.GetString("TobPcoCreatedOnLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CustomerLbl", rsxr.GetString("TinOutboundTaksCustomerLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CityLbl", rsxr.GetString("TinOutboundTaksCityLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CasesLbl", rsxr.GetString("TinOutboundTaksCasesLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyLbl", rsxr.GetString("TinOutboundTaksQtyLbl")))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", rsxr.GetString("DefaultRdclPageNumberLbl")))
                Dim strCopyright = String.Format(rsxr.GetString("DefaultRdclCopyrightLbl"),
                                                 CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                mparameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", strCopyright))

                ReportViewer1.LocalReport.SetParameters(mparameters.ToArray)

            End Using

            ' Blank filters stay 0 (or Nothing for the purchase order) and go to the service in
            ' that form. Non-blank text is converted implicitly to Int64, so text that is not a
            ' number or is too large throws, and the Catch below reports it in a message box.
            Dim TskId As Int64 = 0
            If Not TxtTasks.Text.Trim = "" Then TskId = TxtTasks.Text
            Dim OutboundOrder As Int64 = 0

            If Not TxtOutboundOrder.Text.Trim = "" Then OutboundOrder = TxtOutboundOrder.Text
            Dim PcoNumber As String = Nothing

            ' The purchase order box has no digit-only key filter, so its text is passed through
            ' as a string.
            If Not TxtPurchase.Text.Trim = "" Then PcoNumber = TxtPurchase.Text
            Dim PckgsID As Int64 = 0
            If Not TxtPackinSlip.Text.Trim = "" Then PckgsID = TxtPackinSlip.Text
            Dim CustomerID As Int64 = 0
            If Not oCustomer Is Nothing Then CustomerID = oCustomer.CST_ID
            Dim CityID As Int64 = 0
            If Not oCities Is Nothing Then CityID = oCities.CIT_ID
            Dim PrcsID As Int64 = 0
            If Not TxtProcess.Text.Trim = "" Then PrcsID = TxtProcess.Text
            Dim WithDates As Boolean = ChkDates.Checked
            ' Only the date part of each picker is kept, so a picker value of 14:30 becomes
            ' midnight of that day.
            Dim DateBegin As New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim DateEnd As New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)

            ' The end date is moved forward one day, so an end of the 12th is sent as midnight
            ' starting the 13th and the range covers the whole of the 12th. WithDates is passed
            ' along with both dates, which are read from the pickers whether or not the box is
            ' checked.
            Dim oOutboundTasks = ServiceReports.VobOutboundTasksVo3ByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TskId,
                                                                            OutboundOrder, PcoNumber, PckgsID,
                                                                            CustomerID, CityID, PrcsID, WithDates, DateBegin, DateEnd.AddDays(1))
            ' Clearing first keeps each search from adding another copy of the data sources left
            ' by the previous one.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' The names DataSet1 and DataSet2 must match the datasets declared in the embedded
            ' report.
            Dim Datasource As New ReportDataSource("DataSet1", oOutboundTasks)
            ReportViewer1.LocalReport.DataSources.Add(Datasource)

            ' The current owner is wrapped in a one-item list because a report data source takes a
            ' collection.
            Dim tmtOwners As New List(Of FensaLia.TMT_OWNERS)
            tmtOwners.Add(ctx.Owner)

            Dim DataSourceOwner As New ReportDataSource("DataSet2", tmtOwners)

            ReportViewer1.LocalReport.DataSources.Add(DataSourceOwner)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The report viewer is refreshed once on load, before any parameters or data sources have been
    ''' set by a search.
    ''' </summary>
    Private Sub OutboundTasksForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            StartWorker1()
            'refresh report

            ReportViewer1.RefreshReport()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnCitiesSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesSupr.Click
        oCities = Nothing
        LblCityValue.Text = ""
        ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' Hides both city buttons, then shows the pick button for 1 or the clear button for 2; any
    ''' other value leaves both hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Int64)
        Try
            BtnCities.Visible = False
            BtnCitiesSupr.Visible = False

            Select Case ActionShow

                Case 1
                    BtnCities.Visible = True
                Case 2
                    BtnCitiesSupr.Visible = True

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnCities_Click(sender As Object, e As EventArgs) Handles BtnCities.Click
        Try
            Dim frm = New FindTmtCitiesForm(ctx)
            ' The dialog's return value is stored as the chosen city. It is shown only when it is
            ' not Nothing and the dialog closed with OK; otherwise the pick button is shown again.
            oCities = frm.ShowDialog

            If Not oCities Is Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            MessageBox.Show(" " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Same show/hide rule as ShowCharBtns, applied to the customer pick and clear buttons.
    ''' </summary>
    Private Sub ShowCharBtnsCustomer(Action As Int64)
        Try
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False

            Select Case Action

                Case 1
                    BtnCustomers.Visible = True
                Case 2
                    BtnCustomersSupr.Visible = True

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        ShowCharBtnsCustomer(1)
    End Sub

    Private Sub BtnCustomers_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click
        Try
            Dim frm = New TmtCustomersFindForm(ctx)
            ' As with the city, a returned customer counts only when paired with an OK dialog
            ' result.
            oCustomer = frm.ShowDialog

            If Not oCustomer Is Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                LblCustomerValue.Text = oCustomer.CST_NAME
                ShowCharBtnsCustomer(2)
            Else
                ShowCharBtnsCustomer(1)
            End If
        Catch ex As Exception
            MessageBox.Show(" " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for five filter boxes: pressing Enter in any of them runs the same search as the
    ''' Search button.
    ''' </summary>
    Private Sub TxtTasks_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTasks.KeyUp, TxtProcess.KeyUp,
                                                                                           TxtOutboundOrder.KeyUp, TxtPackinSlip.KeyUp, TxtPurchase.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub


    Private Sub TxtTasks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTasks.KeyPress, TxtPackinSlip.KeyPress, TxtOutboundOrder.KeyPress
        ' The result of Util.TxtOnlyNumber is assigned to Handled, so a True result discards the
        ' keystroke before it reaches the box.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' The process box gets the same key filter through its own handler.
    ''' </summary>
    Private Sub TxtProcess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProcess.KeyPress
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' The date pickers can be edited only while the date filter is checked.
    ''' </summary>
    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub
End Class
