' Shows an inventory kardex as a local report, filtered by the values the user enters on the form.
' The constructor stores the security context and sets the captions. On load, a background worker
' fetches the slotting classification and reason lists, and its completion handler binds them to
' the two combo boxes on the UI thread. Search runs RefreshReport, either from the button or from
' Enter in a filter box. RefreshReport sets the report definition and localized parameters, reads
' the filters, queries ServiceReports and binds two datasets. The owner and depot in ctx drive
' both the query and the report header.
Imports FensaLia
Imports Microsoft.Reporting.WinForms

Public Class KardexForm
    ''' <summary>
    ''' Set only in the constructor. RefreshReport reads Owner and Depot from it, so it must not be
    ''' Nothing by the time a search runs.
    ''' </summary>
    Private ctx As SecurityContext

    ''' <summary>
    ''' One service instance is used from two threads: by DoWork on the worker thread and by
    ''' RefreshReport on the UI thread.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports()

    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        WindowState = FormWindowState.Maximized
        ' The context arrives ByRef but is only copied into the field, so later reassignment by
        ' the caller does not reach this form.
        ctx = _ctx


        ' Runs after InitializeComponent because it writes to controls the designer creates.
        SetResources()
    End Sub

    ''' <summary>
    ''' Each caption comes from the language resource file by key. A key that is not found makes
    ''' GetString return Nothing, which leaves that caption blank rather than failing.
    ''' </summary>
    Private Sub SetResources()
        Using langRsxSet As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Text = langRsxSet.GetString("InventoryKardexFormLbl")
            LblTitle.Text = langRsxSet.GetString("InventoryKardexTitleQueryLbl")
            BtnSearch.Text = langRsxSet.GetString("AppSearchBtn")

            LblSku.Text = langRsxSet.GetString("TinKardexSkuLbl")
            LblDescription.Text = langRsxSet.GetString("TinKardexDescriptionLbl")
            LblSku2.Text = langRsxSet.GetString("TinKardexSku2Lbl")
            LblOrderId.Text = langRsxSet.GetString("TinKardexOrderIdLbl")
            LblReason.Text = langRsxSet.GetString("TinKardexReasonLbl")
            LblPackingSlip.Text = langRsxSet.GetString("TinKardexPackingSlipLbl")
            LblClassification.Text = langRsxSet.GetString("TinKardexClassificationLbl")
            LblOrder.Text = langRsxSet.GetString("TinKardexOrderLbl")
            LblLot.Text = langRsxSet.GetString("AppLotLbl")

            GrpDates.Text = langRsxSet.GetString("TinKardexDatesGrp")
            ChkDates.Text = langRsxSet.GetString("TinKardexChkDatesLbl")
            LblDateCreateBegin.Text = langRsxSet.GetString("TinKardexCreatedBeginLbl")
            LblDateCreateEnd.Text = langRsxSet.GetString("TinKardexCreatedEndLbl")

            LblPathMenu.Text = langRsxSet.GetString("InventoryItemsFormPathMenuLbl")

        End Using

    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker


    ''' <summary>
    ''' Written by DoWork and read by RunWorkerCompleted. The completed event is raised only after
    ''' DoWork returns, so the reads see finished lists.
    ''' </summary>
    Dim Classification As List(Of TMT_SLOTTING_CLASSIFICATION_VL)
    Dim Reason As List(Of TMT_REASON_VL)

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already running, so a call made while busy is simply
    ''' ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs off the UI thread, so it only fills the fields and touches no controls. A
        ' failure here is rethrown so that RunWorkerCompleted receives it in e.Error.
        Try
            Classification = ServiceReports.TmtItemsSlottingClassification()
            Reason = ServiceReports.ReasonGetCList()


        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so binding controls here is allowed. On error it reports the message
    ''' and leaves both combos unbound, while the Finally still restores the cursor and focuses the
    ''' SKU box.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            Cursor = Cursors.WaitCursor

            If e.Error IsNot Nothing Then
                MessageBox.Show("Error, " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' Bound as arrays, with DESCRIPTION shown and CODE used as SelectedValue, which is the
            ' value RefreshReport passes as a filter.
            CmbClassification.DataSource = Classification.ToArray
            CmbClassification.DisplayMember = "DESCRIPTION"
            CmbClassification.ValueMember = "CODE"
            ' Selects the first entry as the default filter, so each list is expected to hold at
            ' least one item.
            CmbClassification.SelectedIndex = 0

            CmbReason.DataSource = Reason.ToArray
            CmbReason.DisplayMember = "DESCRIPTION"
            CmbReason.ValueMember = "CODE"
            CmbReason.SelectedIndex = 0

        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
            TxtSku.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Runs in a fixed order: report definition, then parameters, then data. SetParameters is
    ''' checked against the definition, so the resource must be assigned first.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            Cursor = Cursors.WaitCursor

            ReportViewer1.Visible = True

            ' The resource name is the root namespace plus the rdlc file name. Every parameter and
            ' dataset name below has to exist in that definition.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.Kardex.rdlc"


            Using langRsxSet As New System.Resources.ResXResourceSet(My.Resources.langFile)

                Dim rdlcParameters As List(Of ReportParameter) = New List(Of ReportParameter)

                rdlcParameters.Add(New ReportParameter("TitleLbl", langRsxSet.GetString("InventoryKardexTitleQueryLbl")))

                rdlcParameters.Add(New ReportParameter("ProcessDateLbl", langRsxSet.GetString("DefaultRdclProcessDateLbl")))
                rdlcParameters.Add(New ReportParameter("ProcessTimeLbl", langRsxSet.GetString("DefaultRdclProcessTimeLbl")))


                rdlcParameters.Add(New ReportParameter("DepotNameLbl", langRsxSet.GetString("DefaultRdclDepotNameLbl")))
                rdlcParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))

                rdlcParameters.Add(New ReportParameter("OwnerNameLbl", langRsxSet.GetString("DefaultRdclOwnerNameLbl")))
                rdlcParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))


                rdlcParameters.Add(New ReportParameter("ReasonLbl", langRsxSet.GetString("TinKardexReasonLbl")))
                rdlcParameters.Add(New ReportParameter("SkuLbl", langRsxSet.GetString("TinKardexSkuLbl")))
                rdlcParameters.Add(New ReportParameter("Sku2Lbl", langRsxSet.GetString("TinKardexSku2Lbl")))
                rdlcParameters.Add(New ReportParameter("DescriptionLbl", langRsxSet.GetString("TinKardexDescriptionLbl")))
                rdlcParameters.Add(New ReportParameter("LotLbl", langRsxSet.GetString("AppLotLbl")))

                rdlcParameters.Add(New ReportParameter("SlottingClasificationLbl", langRsxSet.GetString("TinKardexClassificationLbl")))
                rdlcParameters.Add(New ReportParameter("DateLbl", langRsxSet.GetString("TinKardexDateLbl")))

                rdlcParameters.Add(New ReportParameter("QtyLbl", langRsxSet.GetString("TinKardexQtyLbl")))
                rdlcParameters.Add(New ReportParameter("BalanceLbl", langRsxSet.GetString("TinKardexBalanceLbl")))

                rdlcParameters.Add(New ReportParameter("OrderIdLbl", langRsxSet.GetString("TinKardexOrderIdLbl")))
                rdlcParameters.Add(New ReportParameter("OrderLbl", langRsxSet.GetString("TinKardexOrderLbl")))
                rdlcParameters.Add(New ReportParameter("OrderTypeLbl", langRsxSet.GetString("TinKardexOrderTypeLbl")))

                rdlcParameters.Add(New ReportParameter("ReasonELbl", langRsxSet.GetString("TinKardexInLbl")))
                rdlcParameters.Add(New ReportParameter("ReasonSLbl", langRsxSet.GetString("TinKardexOutLbl")))

                rdlcParameters.Add(New ReportParameter("PackingSlipLbl", langRsxSet.GetString("TinKardexPackinSlipLbl")))

                rdlcParameters.Add(New ReportParameter("PricetaxBalaceLbl", langRsxSet.GetString("TinKardexPricetaxBalaceLbl")))
                rdlcParameters.Add(New ReportParameter("TotalLbl", langRsxSet.GetString("TinKardexTotalLbl")))

                rdlcParameters.Add(New ReportParameter("PrvUidLbl", langRsxSet.GetString("AppPrvUidLbl")))
                rdlcParameters.Add(New ReportParameter("PrvNameLbl", langRsxSet.GetString("AppPrvNameLbl")))

                rdlcParameters.Add(New ReportParameter("CstCodeLbl", langRsxSet.GetString("AppCstCodeLbl")))
                rdlcParameters.Add(New ReportParameter("CstNameLbl", langRsxSet.GetString("AppCstNameLbl")))

                rdlcParameters.Add(New ReportParameter("StrCodeLbl", langRsxSet.GetString("AppStrCodeLbl")))
                rdlcParameters.Add(New ReportParameter("StrNameLbl", langRsxSet.GetString("AppStrNameLbl")))



                rdlcParameters.Add(New ReportParameter("PageNumberLbl", langRsxSet.GetString("DefaultRdclPageNumberLbl")))
                Dim cyrightLbl As String = String.Format(langRsxSet.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                rdlcParameters.Add(New ReportParameter("CopyrightLbl", cyrightLbl))

                ReportViewer1.LocalReport.SetParameters(rdlcParameters.ToArray)
            End Using

            Dim IsDate As Boolean = ChkDates.Checked
            ' Time of day is dropped so the filter works on whole days. The end date is later sent
            ' with AddDays(1), so an end chosen at 15:30 becomes midnight of the next day and the
            ' whole end day is included.
            Dim DateBegin As DateTime = New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim DateEnd As DateTime = New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)
            ' Empty text becomes Nothing so the service can treat the filter as not set.
            Dim Sku As String = IIf(TxtSku.Text = "", Nothing, TxtSku.Text)
            Dim Sku2 As String = IIf(TxtSku2.Text = "", Nothing, TxtSku2.Text)
            ' Empty text gives Nothing, which converts to 0 for a Long; any other text is
            ' converted to Long. Keystrokes in this box are filtered by TxtOrderId_KeyPress.
            Dim OrderId As Long = IIf(TxtOrderId.Text = "", Nothing, TxtOrderId.Text)
            Dim Classfication As String = Nothing
            ' With no selection, SelectedValue is Nothing, which VB compares as equal to "", so
            ' Classfication stays Nothing.
            If CmbClassification.SelectedValue <> "" Then
                Classfication = CmbClassification.SelectedValue
            End If
            ' An empty box means 0. Non-numeric text makes Long.Parse throw, and the Catch below
            ' reports that as a message.
            Dim PakingSlip As Long = 0
            If Not TxtPackingSlip.Text = "" Then
                PakingSlip = Long.Parse(TxtPackingSlip.Text)
            End If

            Dim TxtOrder As String = IIf(Me.TxtOrder.Text = "", Nothing, Me.TxtOrder.Text)

            ' Description is passed as typed, so an empty box is sent as an empty string, not
            ' Nothing. IsDate tells the service whether to use the date range at all.
            Dim VinKardexVo1 As List(Of VIN_KARDEX_VO1) = ServiceReports.VinKardexVo1GetByFilter(ctx.Owner.OWN_ID, Sku, Sku2, TxtDescription.Text, IIf(TxtLot.Text = "", Nothing, TxtLot.Text), OrderId, CmbReason.SelectedValue, PakingSlip, Classfication, IsDate, DateBegin, DateEnd.AddDays(1), TxtOrder)
            ' Clearing first keeps repeated searches from stacking data sources. DataSet1 and
            ' DataSet2 must match the dataset names in the rdlc.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim dataSource As ReportDataSource = New ReportDataSource("DataSet1", VinKardexVo1)
            ReportViewer1.LocalReport.DataSources.Add(dataSource)

            ' The current owner is wrapped in a one-item list because a report data source needs a
            ' collection.
            Dim ts As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
            ts.Add(ctx.Owner)
            Dim dataSource2 As ReportDataSource = New ReportDataSource("DataSet2", ts)
            ReportViewer1.LocalReport.DataSources.Add(dataSource2)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Any failure while building parameters, parsing filters or querying is shown here,
            ' and the viewer keeps whatever it last showed.
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Shows the empty viewer first, then starts loading the lookups. The combos stay empty until
    ''' the worker completes.
    ''' </summary>
    Private Sub KardexForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.ReportViewer1.RefreshReport()

            StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The date pickers can be edited only while the box is checked. The same flag is sent as
    ''' IsDate, so the range is ignored when unchecked.
    ''' </summary>
    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub

    ''' <summary>
    ''' Enter in any of these boxes runs the same search as the button. The lot box is not in this
    ''' list.
    ''' </summary>
    Private Sub TxtTasks_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp, TxtSku2.KeyUp, TxtOrderId.KeyUp, TxtPackingSlip.KeyUp, TxtOrder.KeyUp, TxtDescription.KeyUp
        If e.KeyCode = Keys.Enter Then RefreshReport()
    End Sub

    ''' <summary>
    ''' Setting Handled to True drops the keystroke. Util.TxtOnlyNumber decides which keys to drop,
    ''' given the current culture's currency decimal separator.
    ''' </summary>
    Private Sub TxtOrderId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrderId.KeyPress
        Try
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator)
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
