' Queries the current owner's and depot's LPN booking records and shows them in a local RDLC
' report. On load, a background worker fetches the booking type list and, when it finishes on the
' UI thread, binds that list to the type combo and re-enables searching. A search starts from the
' button or from Enter in a filter field. It collects the filter values, builds localized report
' parameters, calls the reports service, and binds the rows together with the owner record as the
' report's two data sets. The security context given to the constructor supplies the owner and
' depot for both the parameters and the query.
Imports Microsoft.Reporting.WinForms
Imports FensaLia
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Client.OracleConnection
Imports System.Globalization

Public Class LpnBookingForm
    ''' <summary>
    ''' Holds the owner and depot used by every search and by the report headers, so it must be set
    ''' before RefreshReport runs.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Becomes True only after the type combo has been bound without error.
    ''' </summary>
    Dim FlatLoad As Boolean
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted; it
    ''' stays Nothing if the fetch fails.
    ''' </summary>
    Dim TypeReference As List(Of TMT_TYPE_REF_VL)

    Public Sub New(ByRef _ctx As SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' Establecer recursos
        SetResources()

    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second call while loading
        ' is silently ignored.
        If Me.BackgroundWorker1.IsBusy Then Return
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on a pool thread, so no controls are touched here; an exception ends up in
            ' e.Error of the completed handler.
            TypeReference = ServiceReports.TmtTypeReferenceGetCList()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' If the fetch failed, the combo is left unbound, but the Finally block below still
            ' re-enables Search.
            If e.Error IsNot Nothing Then
                MessageBox.Show("Error, " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return
            End If
            CmbTypeBooking.DataSource = TypeReference.ToArray()
            CmbTypeBooking.DisplayMember = "DESCRIPTION"
            CmbTypeBooking.ValueMember = "CODE"
            ' Selects the first entry; RefreshReport treats a selected value of "0" as no type
            ' filter.
            CmbTypeBooking.SelectedIndex = 0
            FlatLoad = True
        Catch ex As Exception
            Throw
        Finally
            ' Runs whether binding succeeded or not, so the form never stays with a disabled
            ' button and a wait cursor.
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtLpn.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, because the labels it fills must
    ''' already exist.
    ''' </summary>
    Private Sub SetResources()
        ' Cargar lenguaje por defecto
        Using f As New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Text = f.GetString("VinLpnBookingVo3NameFrm")
            LblTitle.Text = f.GetString("VinLpnBookingVo3TitleQueryLbl")
            BtnSearch.Text = f.GetString("AppSearchBtn")
            'Label
            LblLpn.Text = f.GetString("VinLpnBookingVo3LpnLbl")
            LblSku.Text = f.GetString("VinLpnBookingVo3SkuLbl")
            LblTypeReference.Text = f.GetString("VinLpnBookingVo3TypeReferenceLbl")
            LblReference.Text = f.GetString("VinLpnBookingVo3ReferenceLbl")
            LblOrderId.Text = f.GetString("AppOrderIdLbl")
            LblTrackingNum.Text = f.GetString("AppDocumentLbl")


            GrpDates.Text = f.GetString("VinLpnBookingVo3GrpDatesLb")
            ChkDates.Text = f.GetString("VinLpnBookingVo3ChkDatesLb")
            LblDateCreateBegin.Text = f.GetString("VinLpnBookingVo3CreatedBeginLb")
            LblDateCreateEnd.Text = f.GetString("VinLpnBookingVo3CreatedEndLb")
            LblPathMenu.Text = f.GetString("VinLpnBookingPathMenuLbl")

        End Using
    End Sub

    Private Sub RefreshReport()
        Try

            ' Blocks repeated searches while one runs; the Finally block restores the button and
            ' cursor even when an error occurs.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            ReportViewer1.Visible = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.LpnBooking.rdlc"
            Using f = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim ListParameter As New List(Of ReportParameter)()
                ListParameter.Add(item:=New ReportParameter("TitleLbl", f.GetString("VinLpnBookingVo3NameFrm")))
                ListParameter.Add(item:=New ReportParameter("ProcessDateLbl", f.GetString("DefaultRdclProcessDateLbl")))
                ListParameter.Add(item:=New ReportParameter("ProcessTimeLbl", f.GetString("DefaultRdclProcessTimeLbl")))
                ListParameter.Add(item:=New ReportParameter("DepotNameLbl", f.GetString("DefaultRdclDepotNameLbl")))
                ListParameter.Add(item:=New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                ListParameter.Add(item:=New ReportParameter("OwnerNameLbl", f.GetString("DefaultRdclOwnerNameLbl")))
                ListParameter.Add(item:=New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                ListParameter.Add(item:=New ReportParameter("OrderIdLbl", f.GetString("AppOrderIdLbl")))
                ListParameter.Add(item:=New ReportParameter("OboOrderLbl", f.GetString("AppDocumentLbl")))
                ListParameter.Add(item:=New ReportParameter("CstNameLlb", f.GetString("AppCstNameLbl")))
                ListParameter.Add(item:=New ReportParameter("ObtCodeLbl", f.GetString("AppTypeOutboundLbl")))
                ListParameter.Add(item:=New ReportParameter("StrNameLbl", f.GetString("AppStrNameLbl")))


                ListParameter.Add(item:=New ReportParameter("LpnCodeLbl", f.GetString("VinLpnBookingVo3CodeLbl")))
                ListParameter.Add(item:=New ReportParameter("SkuLbl", f.GetString("VinLpnBookingVo3SkuLbl")))
                ListParameter.Add(item:=New ReportParameter("Sku2Lbl", f.GetString("VinLpnBookingVo3Sku2Lbl")))
                ListParameter.Add(item:=New ReportParameter("DescriptionLbl", f.GetString("VinLpnBookingVo3DescriptionLbl")))
                ListParameter.Add(item:=New ReportParameter("ReferenceLbl", f.GetString("VinLpnBookingVo3ReferenceLbl")))
                ListParameter.Add(item:=New ReportParameter("ReasonLbl", f.GetString("VinLpnBookingVo3TypeReferenceLbl")))
                ListParameter.Add(item:=New ReportParameter("QtyLbl", f.GetString("VinLpnBookingVo3QtyLbl")))
                ListParameter.Add(item:=New ReportParameter("CreatedOnLbl", f.GetString("VinLpnBookingVo3CreatedOnLbl")))

                ListParameter.Add(item:=New ReportParameter("PageNumberLbl", f.GetString("DefaultRdclPageNumberLbl")))
                ' The owner name is lowercased and then title-cased before it fills the format
                ' slot, for example "BLUE RIVER" becomes "Blue River".
                Dim txtCopyrigth = String.Format(f.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                ListParameter.Add(item:=New ReportParameter("CopyrightLbl", txtCopyrigth))

                ' Each name must match a parameter declared in the embedded rdlc; a mismatch
                ' throws, and the Catch below reports it.
                ReportViewer1.LocalReport.SetParameters(ListParameter.ToArray)
            End Using

            Dim TypeBooking As String = Nothing
            ' TypeBooking stays Nothing when the selected code is "0"; otherwise it carries the
            ' selected CODE.
            If CmbTypeBooking.SelectedValue <> "0" Then TypeBooking = CmbTypeBooking.SelectedValue

            Dim Reference As String = Nothing
            ' Blank or whitespace-only text gives Nothing; any other text is passed untrimmed.
            If TxtReference.Text.Trim() <> "" Then Reference = TxtReference.Text

            ' The dates are always computed from the pickers, and this flag tells the service
            ' whether to apply them.
            Dim usedates As Boolean = ChkDates.Checked
            ' For days D to E, begin is D at 00:00 and end is E at 00:00. The call adds one day to
            ' end, giving E+1 at 00:00.
            Dim tmpDateBegin = New DateTime(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day, 0, 0, 0)
            Dim tmpDateEnd = New DateTime(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day, 0, 0, 0)


            ' A blank order id is passed as an empty Long?; non-numeric text makes CLng throw, and
            ' the message box below shows the error. LPN, SKU and tracking number are passed as
            ' typed.
            Dim EgList As List(Of VIN_LPN_BOOKINGS_VO3) = ServiceReports.VinLpnBookingGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtLpn.Text, TxtSku.Text, TypeBooking, Reference, tmpDateBegin, tmpDateEnd.AddDays(1), If(TxtOrderId.Text.Trim() = "", New Long?(), CLng(TxtOrderId.Text)), TxtTrackingNum.Text, usedates)


            ' Clearing first keeps repeated searches from stacking extra data sources onto the
            ' report.
            ReportViewer1.LocalReport.DataSources.Clear()

            ' "DataSet1" must match the data set name in the rdlc, which receives the booking
            ' rows.
            Dim rd As New ReportDataSource("DataSet1", EgList)
            ReportViewer1.LocalReport.DataSources.Add(rd)


            ' The single owner is wrapped in a one-item list so it can serve as the collection
            ' behind "DataSet2".
            Dim ds As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
            ds.Add(ctx.Owner)
            Dim rd2 As New ReportDataSource("DataSet2", ds)


            ReportViewer1.LocalReport.DataSources.Add(rd2)

            ' Reprocesses the local report with the new parameters and data before the viewer
            ' redraws.
            ReportViewer1.LocalReport.Refresh()

            Me.ReportViewer1.RefreshReport()


        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub LpnBookingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            StartWorker1()
            ' Renders the viewer once at startup, before any search has set parameters or data.
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        ' The date pickers are editable only while the date filter is checked.
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub

    ''' <summary>
    ''' Shared by the LPN, reference and SKU boxes and the type combo: pressing Enter in any of them
    ''' runs the same search as the button, even while the button is disabled.
    ''' </summary>
    Private Sub TxtLpn_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLpn.KeyUp, TxtReference.KeyUp, TxtSku.KeyUp, CmbTypeBooking.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

End Class
