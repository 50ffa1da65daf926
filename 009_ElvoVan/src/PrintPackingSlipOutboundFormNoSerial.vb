' Shows outbound packing slips in a maximized WinForms ReportViewer. The local report either
' covers one packing slip or a set of packing slips identified by their ids. The constructor
' stores the security context, the mode flag, the packing slip, the id list and the report type.
' The Load event and the viewer's ReportRefresh event both call RefreshReport, which picks one of
' two builder methods according to ManyPackingSlip. Each builder asks ServiceOutbound for a
' document file name and falls back to a built-in rdlc when none comes back. It then sets
' localized label parameters, binds DataSet1 to DataSet3 and refreshes the viewer.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Globalization
Imports System.Resources
Imports TorreVo
Imports TorreVo.CCLUtilidades
Imports Microsoft.Reporting.WinForms
Imports FensaLia

Public Class PrintPackingSlipOutboundFormNoSerial
    Private ctx As SecurityContext
    ''' <summary>
    ''' Each form instance creates its own service, and every refresh reuses it to fetch the
    ''' template name and the report rows.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    ''' <summary>
    ''' Both modes bind this packing slip as the single row of DataSet2. The single mode also reads
    ''' its TPS_ID to load the lines, so in that mode it must not be Nothing.
    ''' </summary>
    Private PackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1
    ''' <summary>
    ''' Only the many mode reads this list, and it passes it unchanged to the service that loads
    ''' DataSet1.
    ''' </summary>
    Private tpsIds As List(Of Long)
    Private ManyPackingSlip As Boolean
    ''' <summary>
    ''' In the many mode this is the document type key for the template lookup, and the value
    ''' "opsl_pos" switches the units label. The single mode ignores it and uses the fixed key
    ''' "opsl".
    ''' </summary>
    Private typeReport As String

    ''' <summary>
    ''' The optional arguments default to Nothing. The caller must supply the ones the chosen mode
    ''' reads: PackingSlip for both modes, and tpsIds and typeReport for the many mode. The context
    ''' argument is ByRef, but only its reference is kept.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal ManyPackingSlip As Boolean, Optional ByVal PackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1 = Nothing, Optional ByVal tpsIds As List(Of Long) = Nothing, Optional typeReport As String = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        Me.PackingSlip = PackingSlip
        Me.tpsIds = tpsIds
        Me.ManyPackingSlip = ManyPackingSlip
        Me.typeReport = typeReport
        ' Runs after the fields are assigned, though SetResources only touches the form caption
        ' and the two labels.
        SetResources()
    End Sub

    ''' <summary>
    ''' RefreshReport already catches and shows its own errors, so this handler only adds a first
    ''' viewer refresh before the report is built.
    ''' </summary>
    Private Sub PrintPackingSlipOutboundFormNoSerial_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caption, title and menu path from the language resources. ResourceSet.GetString
    ''' yields Nothing for a key that is missing from the set.
    ''' </summary>
    Private Sub SetResources()
        Using langfile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = langfile.GetString("PrintPackingSlipOutboundFrmLbl")
            LblTitle.Text = langfile.GetString("PrintPackingSlipOutboundTitleQueryLbl")
            LblPathMenu.Text = langfile.GetString("PrintPackingSlipOutboundPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Fires when the viewer refreshes, for example from its toolbar button. It rebuilds the whole
    ''' report, so the template name and all rows are fetched again from the service.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Any exception from either builder goes to ShowError instead of propagating. Examples are a
    ''' missing rdlc, a parameter the rdlc does not declare, or a null owner name.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            Me.ReportViewer1.Visible = True
            ' The flag comes from the constructor and never changes afterwards, so every refresh
            ' of one form uses the same builder.
            If ManyPackingSlip Then ReportManyPackingSlipLines() Else ReportPackingSlipLines()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the multi-slip report. It resolves the template, then sets the parameters, and only
    ''' then attaches the data sources before refreshing. The parameters are set after
    ''' ReportEmbeddedResource because they belong to the report definition just chosen.
    ''' </summary>
    Private Sub ReportManyPackingSlipLines()
        ' A Nothing result means no stored document file for this owner, depot and report type, so
        ' the generic no-serial template is used.
        Dim TmtDocumentFil As String = Me.ServiceOutbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, typeReport)


        If TmtDocumentFil Is Nothing Then
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PackingSlipNoSerial.rdlc"
        Else
            ' The stored file name must match an rdlc embedded in this assembly under the
            ' ElvoVan namespace. Otherwise the report fails when it renders and ShowError
            ' reports it.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan." + TmtDocumentFil
        End If

        ' The resource set is opened only while the parameters are built and is disposed before
        ' the data sources are loaded.
        Using langfile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Dim rpt_parameters As List(Of ReportParameter) = New List(Of ReportParameter)
            rpt_parameters.Add(New ReportParameter("ProcessDateLbl", langfile.GetString("DefaultRdclProcessDateLbl")))
            rpt_parameters.Add(New ReportParameter("ProcessTimeLbl", langfile.GetString("DefaultRdclProcessTimeLbl")))
            rpt_parameters.Add(New ReportParameter("DepotNameLbl", langfile.GetString("PackingSlipRdclDepotNameLbl")))
            rpt_parameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
            rpt_parameters.Add(New ReportParameter("OwnerNameLbl", langfile.GetString("PackingSlipRdclOwnerNameLbl")))
            rpt_parameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
            rpt_parameters.Add(New ReportParameter("StoreCodeLbl", langfile.GetString("PackingSlipRdclStoreCodeLbl")))
            rpt_parameters.Add(New ReportParameter("StoreNameLbl", langfile.GetString("PackingSlipRdclStoreNameLbl")))
            rpt_parameters.Add(New ReportParameter("StoreAddressLbl", langfile.GetString("PackingSlipRdclStoreAddressLbl")))
            rpt_parameters.Add(New ReportParameter("StoreCityLbl", langfile.GetString("PackingSlipRdclStoreCityLbl")))
            rpt_parameters.Add(New ReportParameter("CustomerUidLbl", langfile.GetString("PackingSlipRdclCustomerUidLbl")))
            rpt_parameters.Add(New ReportParameter("CasesNumberLbl", langfile.GetString("PackingSlipRdclCasesNumberLbl")))
            ' In this mode the WeightLbl parameter carries the tracking-number text. The
            ' single-slip builder fills it with the weight label instead.
            rpt_parameters.Add(New ReportParameter("WeightLbl", langfile.GetString("AppTrackingNumberLbl")))
            rpt_parameters.Add(New ReportParameter("OrderIdLbl", langfile.GetString("PackingSlipRdclOrderIdLbl")))
            rpt_parameters.Add(New ReportParameter("PurchaseOrderLbl", langfile.GetString("PackingSlipRdclPurchaseOrderLbl")))
            rpt_parameters.Add(New ReportParameter("OrderTypeLbl", langfile.GetString("PackingSlipRdclOrderTypeLbl")))
            rpt_parameters.Add(New ReportParameter("IssuerLbl", langfile.GetString("PackingSlipRdclIssuerLbl")))
            rpt_parameters.Add(New ReportParameter("ReceiverLbl", langfile.GetString("PackingSlipRdclReceiverLbl")))
            rpt_parameters.Add(New ReportParameter("PlateLbl", langfile.GetString("PackingSlipRdclPlateLbl")))
            rpt_parameters.Add(New ReportParameter("TruckerLbl", langfile.GetString("PackingSlipRdclTruckerLbl")))
            rpt_parameters.Add(New ReportParameter("PackingSlipDateLbl", langfile.GetString("PackingSlipRdclPackingSlipDateLbl")))
            rpt_parameters.Add(New ReportParameter("PlatformLbl", langfile.GetString("PackingSlipRdclPlatformLbl")))
            rpt_parameters.Add(New ReportParameter("CheckInLbl", langfile.GetString("PackingSlipRdclCheckInLbl")))
            rpt_parameters.Add(New ReportParameter("CheckOutLbl", langfile.GetString("PackingSlipRdclCheckOutLbl")))
            rpt_parameters.Add(New ReportParameter("NotesLbl", langfile.GetString("PackingSlipRdclNotesLbl")))
            rpt_parameters.Add(New ReportParameter("LeaderLbl", langfile.GetString("PackingSlipLeaderLbl")))
            rpt_parameters.Add(New ReportParameter("PackingSlipIdLbl", langfile.GetString("PackingSlipRdclPackingSlipIdLbl")))
            rpt_parameters.Add(New ReportParameter("ItemSkuLbl", langfile.GetString("PackingSlipRdclItemSkuLbl")))
            rpt_parameters.Add(New ReportParameter("ItemSku2Lbl", langfile.GetString("PackingSlipRdclPackingSlipSku2Lbl")))
            rpt_parameters.Add(New ReportParameter("ItemDescriptionLbl", langfile.GetString("PackingSlipRdclItemDescriptionLbl")))
            ' An exact, case-sensitive comparison: only "opsl_pos" gets AppUnitsLbl. Any other
            ' type, including Nothing, gets AppUnits1Lbl.
            If typeReport = "opsl_pos" Then
                rpt_parameters.Add(New ReportParameter("PslQtyPrLbl", langfile.GetString("AppUnitsLbl")))
            Else
                rpt_parameters.Add(New ReportParameter("PslQtyPrLbl", langfile.GetString("AppUnits1Lbl")))
            End If
            rpt_parameters.Add(New ReportParameter("PslUomPrLbl", langfile.GetString("PackingSlipRdclPslUomPrLbl")))
            rpt_parameters.Add(New ReportParameter("PslQtyScLbl", langfile.GetString("AppBoxesLbl")))
            rpt_parameters.Add(New ReportParameter("PslUomScLbl", langfile.GetString("PackingSlipRdclPslUomScLbl")))
            rpt_parameters.Add(New ReportParameter("TotalGroupLbl", langfile.GetString("DefaultRdclTotalGroupLbl")))
            rpt_parameters.Add(New ReportParameter("LotLbl", langfile.GetString("AppLotLbl")))
            rpt_parameters.Add(New ReportParameter("SerialLbl", langfile.GetString("AppSerialLbl")))
            rpt_parameters.Add(New ReportParameter("QstCodeLbl", langfile.GetString("AppStateLbl")))
            rpt_parameters.Add(New ReportParameter("Weight2Lbl", langfile.GetString("AppWeightLbl")))

            ' The stored template receives four extra labels: material type, price, phone and
            ' legal client. The default template receives only the price label. Each name passed
            ' to SetParameters must be declared in whichever rdlc was chosen above, so these two
            ' branches must stay in step with their templates.
            If TmtDocumentFil IsNot Nothing Then
                rpt_parameters.Add(New ReportParameter("TypeMaterialLbl", langfile.GetString("AppTypeMaterialLbl")))
                rpt_parameters.Add(New ReportParameter("PriceTaxLbl", langfile.GetString("AppPriceLbl")))
                rpt_parameters.Add(New ReportParameter("PhoneLbl", langfile.GetString("AppPhoneLbl")))
                rpt_parameters.Add(New ReportParameter("LegalClienteLbl", langfile.GetString("AppLegalClientLbl")))
            Else
                rpt_parameters.Add(New ReportParameter("PriceTaxLbl", langfile.GetString("AppPriceLbl")))
            End If

            rpt_parameters.Add(New ReportParameter("Note1Lbl", langfile.GetString("PackingSlipRdclPackingSlipNote1Lbl")))
            rpt_parameters.Add(New ReportParameter("SignatureReceivedLbl", langfile.GetString("PackingSlipRdclPackingSlipReceivedLbl")))
            rpt_parameters.Add(New ReportParameter("SignatureDispatcherLbl", langfile.GetString("PackingSlipRdclPackingSlipDispatcherLbl")))
            rpt_parameters.Add(New ReportParameter("PageNumberLbl", langfile.GetString("DefaultRdclPageNumberLbl")))
            Dim copy_right_lbl As String = String.Format(langfile.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
            rpt_parameters.Add(New ReportParameter("CopyrightLbl", copy_right_lbl))
            Me.ReportViewer1.LocalReport.SetParameters(rpt_parameters.ToArray())
        End Using

        'Si debo realizar un datasource a la subconsulta debo crear un DataSet mediante Visual Studio
        Dim rds As ReportDataSource
        Dim rds1 As ReportDataSource
        Dim rds2 As ReportDataSource

        'DataSet1 
        Dim PackingSlipLinesLista As List(Of VOB_OUT_PACKINGSLIP_FULL_VO1_VOD)
        ' Every id in tpsIds goes to the service in a single call, and whatever rows it returns
        ' become DataSet1.
        PackingSlipLinesLista = Me.ServiceOutbound.VobOutPackingSlipFullVo1GetCList(tpsIds)

        ' Clearing first matters because this method runs again on each ReportRefresh. Without it,
        ' the earlier DataSet1 to DataSet3 entries would still be attached next to the new ones.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        rds = New ReportDataSource("DataSet1", PackingSlipLinesLista)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds)

        ''DataSet2 
        Dim TPS As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1) = New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        ' DataSet2 always has exactly one row, the packing slip given to the constructor, even
        ' though DataSet1 may cover several slips.
        TPS.Add(PackingSlip)
        rds1 = New ReportDataSource("DataSet2", TPS)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds1)

        ''DataSet3 
        Dim Depot As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
        ' DataSet3 is a one-row list holding the owner record from the context, despite the
        ' variable's name.
        Depot.Add(ctx.Owner)
        rds2 = New ReportDataSource("DataSet3", Depot)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds2)
        ' LocalReport.Refresh makes the report pick up the new data sources, and the viewer's
        ' RefreshReport then redraws it.
        Me.ReportViewer1.LocalReport.Refresh()

        Me.ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Builds the single-slip report. Its steps mirror ReportManyPackingSlipLines, but it uses the
    ''' fixed type "opsl", a different default template and lines loaded from one packing slip id.
    ''' </summary>
    Private Sub ReportPackingSlipLines()
        ' The lookup ignores typeReport here. A Nothing result selects the plain PackingSlip.rdlc,
        ' and any other value must name an rdlc embedded under the ElvoVan namespace.
        Dim TmtDocumentFil As String = Me.ServiceOutbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "opsl")


        If TmtDocumentFil Is Nothing Then
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PackingSlip.rdlc"
        Else
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan." + TmtDocumentFil
        End If

        Using langfile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Dim rpt_parameters As List(Of ReportParameter) = New List(Of ReportParameter)
            rpt_parameters.Add(New ReportParameter("ProcessDateLbl", langfile.GetString("DefaultRdclProcessDateLbl")))
            rpt_parameters.Add(New ReportParameter("ProcessTimeLbl", langfile.GetString("DefaultRdclProcessTimeLbl")))
            rpt_parameters.Add(New ReportParameter("DepotNameLbl", langfile.GetString("PackingSlipRdclDepotNameLbl")))
            rpt_parameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
            rpt_parameters.Add(New ReportParameter("OwnerNameLbl", langfile.GetString("PackingSlipRdclOwnerNameLbl")))
            rpt_parameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
            rpt_parameters.Add(New ReportParameter("StoreCodeLbl", langfile.GetString("PackingSlipRdclStoreCodeLbl")))
            rpt_parameters.Add(New ReportParameter("StoreNameLbl", langfile.GetString("PackingSlipRdclStoreNameLbl")))
            rpt_parameters.Add(New ReportParameter("StoreAddressLbl", langfile.GetString("PackingSlipRdclStoreAddressLbl")))
            rpt_parameters.Add(New ReportParameter("StoreCityLbl", langfile.GetString("PackingSlipRdclStoreCityLbl")))
            rpt_parameters.Add(New ReportParameter("CustomerUidLbl", langfile.GetString("PackingSlipRdclCustomerUidLbl")))
            rpt_parameters.Add(New ReportParameter("CasesNumberLbl", langfile.GetString("PackingSlipRdclCasesNumberLbl")))
            rpt_parameters.Add(New ReportParameter("WeightLbl", langfile.GetString("PackingSlipRdclWeightLbl")))
            rpt_parameters.Add(New ReportParameter("OrderIdLbl", langfile.GetString("PackingSlipRdclOrderIdLbl")))
            rpt_parameters.Add(New ReportParameter("PurchaseOrderLbl", langfile.GetString("PackingSlipRdclPurchaseOrderLbl")))
            rpt_parameters.Add(New ReportParameter("OrderTypeLbl", langfile.GetString("PackingSlipRdclOrderTypeLbl")))
            rpt_parameters.Add(New ReportParameter("IssuerLbl", langfile.GetString("PackingSlipRdclIssuerLbl")))
            rpt_parameters.Add(New ReportParameter("ReceiverLbl", langfile.GetString("PackingSlipRdclReceiverLbl")))
            rpt_parameters.Add(New ReportParameter("PlateLbl", langfile.GetString("PackingSlipRdclPlateLbl")))
            rpt_parameters.Add(New ReportParameter("TruckerLbl", langfile.GetString("PackingSlipRdclTruckerLbl")))
            rpt_parameters.Add(New ReportParameter("PackingSlipDateLbl", langfile.GetString("PackingSlipRdclPackingSlipDateLbl")))
            rpt_parameters.Add(New ReportParameter("PlatformLbl", langfile.GetString("PackingSlipRdclPlatformLbl")))
            rpt_parameters.Add(New ReportParameter("CheckInLbl", langfile.GetString("PackingSlipRdclCheckInLbl")))
            rpt_parameters.Add(New ReportParameter("CheckOutLbl", langfile.GetString("PackingSlipRdclCheckOutLbl")))
            rpt_parameters.Add(New ReportParameter("NotesLbl", langfile.GetString("PackingSlipRdclNotesLbl")))
            rpt_parameters.Add(New ReportParameter("LeaderLbl", langfile.GetString("PackingSlipLeaderLbl")))
            rpt_parameters.Add(New ReportParameter("PackingSlipIdLbl", langfile.GetString("PackingSlipRdclPackingSlipIdLbl")))
            rpt_parameters.Add(New ReportParameter("ItemSkuLbl", langfile.GetString("PackingSlipRdclItemSkuLbl")))
            rpt_parameters.Add(New ReportParameter("ItemSku2Lbl", langfile.GetString("PackingSlipRdclPackingSlipSku2Lbl")))
            rpt_parameters.Add(New ReportParameter("ItemDescriptionLbl", langfile.GetString("PackingSlipRdclItemDescriptionLbl")))
            ' This builder always uses AppUnits1Lbl for the quantity label, whatever typeReport
            ' holds.
            rpt_parameters.Add(New ReportParameter("PslQtyPrLbl", langfile.GetString("AppUnits1Lbl")))
            rpt_parameters.Add(New ReportParameter("PslUomPrLbl", langfile.GetString("PackingSlipRdclPslUomPrLbl")))
            rpt_parameters.Add(New ReportParameter("PslQtyScLbl", langfile.GetString("AppBoxesLbl")))
            rpt_parameters.Add(New ReportParameter("PslUomScLbl", langfile.GetString("PackingSlipRdclPslUomScLbl")))
            rpt_parameters.Add(New ReportParameter("TotalGroupLbl", langfile.GetString("DefaultRdclTotalGroupLbl")))
            rpt_parameters.Add(New ReportParameter("LotLbl", langfile.GetString("AppLotLbl")))
            rpt_parameters.Add(New ReportParameter("SerialLbl", langfile.GetString("AppSerialLbl")))
            rpt_parameters.Add(New ReportParameter("Weight2Lbl", langfile.GetString("AppWeightLbl")))
            rpt_parameters.Add(New ReportParameter("QstCodeLbl", langfile.GetString("AppStateLbl")))

            ' Here the stored template gets only the material type label, and the default template
            ' only the price label. Unlike the many mode, the stored template receives no phone,
            ' legal-client or price labels.
            If TmtDocumentFil IsNot Nothing Then
                rpt_parameters.Add(New ReportParameter("TypeMaterialLbl", langfile.GetString("AppTypeMaterialLbl")))
            Else
                rpt_parameters.Add(New ReportParameter("PriceTaxLbl", langfile.GetString("AppPriceLbl")))
            End If

            rpt_parameters.Add(New ReportParameter("Note1Lbl", langfile.GetString("PackingSlipRdclPackingSlipNote1Lbl")))
            rpt_parameters.Add(New ReportParameter("SignatureReceivedLbl", langfile.GetString("PackingSlipRdclPackingSlipReceivedLbl")))
            rpt_parameters.Add(New ReportParameter("SignatureDispatcherLbl", langfile.GetString("PackingSlipRdclPackingSlipDispatcherLbl")))
            rpt_parameters.Add(New ReportParameter("PageNumberLbl", langfile.GetString("DefaultRdclPageNumberLbl")))
            Dim copy_right_lbl As String = String.Format(langfile.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
            rpt_parameters.Add(New ReportParameter("CopyrightLbl", copy_right_lbl))
            Me.ReportViewer1.LocalReport.SetParameters(rpt_parameters.ToArray())
        End Using

        'Si debo realizar un datasource a la subconsulta debo crear un DataSet mediante Visual Studio
        Dim rds As ReportDataSource
        Dim rds1 As ReportDataSource
        Dim rds2 As ReportDataSource

        'DataSet1 
        Dim PackingSlipLinesLista As List(Of VIN_PACKING_SLIPLINES_VO1)
        ' The lines come from PackingSlip.TPS_ID, so a form built in this mode without a packing
        ' slip fails here, and the error reaches ShowError.
        PackingSlipLinesLista = Me.ServiceOutbound.TinPackingSlipLinesGetListVo2(PackingSlip.TPS_ID)

        ' Removes the sources from any earlier refresh before DataSet1 is added again.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        rds = New ReportDataSource("DataSet1", PackingSlipLinesLista)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds)

        ''DataSet2 
        Dim TPS As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1) = New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        ' DataSet2 again holds just this one packing slip, which here is also the source of
        ' DataSet1's lines.
        TPS.Add(PackingSlip)
        rds1 = New ReportDataSource("DataSet2", TPS)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds1)

        ''DataSet3 
        Dim Depot As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
        ' DataSet3 is filled from the context's owner, the same as in the many-slip builder.
        Depot.Add(ctx.Owner)
        rds2 = New ReportDataSource("DataSet3", Depot)
        Me.ReportViewer1.LocalReport.DataSources.Add(rds2)

        ' Reloads the report with the new sources and parameters, then lets the viewer render it.
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
