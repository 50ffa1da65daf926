''' <summary>
''' Material transactions: the movements of the LPNs (VIN_LPN_MATERIAL_TRANSACT_VO2) by LPN, SKU,
''' reason, document, dates and movement type.
''' </summary>
Public Class MaterialTransactionsForm
    Inherits ReportScreenForm

    Private ReadOnly TxtLpnCode As New TextBox, TxtSku As New TextBox, TxtDocument As New TextBox
    Private ReadOnly CmbReason As New ComboBox With {.Width = 160}
    ''' <summary>
    ''' Assigned by AddCheck in the constructor. Until it is ticked, RefreshReport sends no dates.
    ''' </summary>
    Private ReadOnly ChkDates As CheckBox
    Private ReadOnly DtpDateBegin As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
    Private ReadOnly DtpDateEnd As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
    ''' <summary>
    ''' The movement types, in the order of VinLpnMaterialTransactionVo1GetList's flags.
    ''' </summary>
    Private ReadOnly ChkTypes As New List(Of CheckBox)

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New(_ctx, "MaterialTransactionsFormLbl", "MaterialTransactionsPathMenuLbl")
        AddFilter("InventoryLpnCodeLbl", TxtLpnCode)
        AddFilter("InventoryItemsFormSkuLbl", TxtSku)
        AddFilter("TinKardexReasonLbl", CmbReason)
        AddFilter("AppDocumentLbl", TxtDocument)
        ' The order of these calls is the order of the labels and controls in the filter panel.
        ChkDates = AddCheck("InventoryChkDatesLb")
        AddFilter("InventoryCreatedBeginLb", DtpDateBegin)
        AddFilter("InventoryCreatedEndLb", DtpDateEnd)
        ' These fifteen keys map one to one, in order, to f(0) through f(14) in RefreshReport.
        ' Adding, removing or reordering a key shifts every later movement-type flag.
        For Each key In {"Inbound", "InitialBalance", "InputSettings", "MoveOrder", "Outbound", "OutputSettings", "PricingInbound",
                         "PricingOutbound", "Putaway", "Relocate", "Replenish", "TransferInput", "TransferOutput", "Transit", "Unsuscribe"}
            ChkTypes.Add(AddCheck("MaterialTransactions" & key & "Chk"))
        Next
        PanelFilters.Controls.Add(BtnSearch)
        ' The leading entry with an empty name is the one Bind selects first, so the reason filter
        ' starts blank.
        Dim reasons As New List(Of TIN_REASONS) From {New TIN_REASONS With {.RSN_NAME = ""}}
        reasons.AddRange(ServiceReports.TinReasonsGetList())
        ' Display and value are both RSN_NAME, so the query receives the reason name, not its id.
        Bind(CmbReason, reasons, "RSN_NAME", "RSN_NAME")
    End Sub

    Protected Overrides Sub RefreshReport()
        ' Both dates stay Nothing unless ChkDates is ticked. When they are sent, each is the
        ' picker's date only, as two-digit day, two-digit month and four-digit year joined by
        ' slashes.
        Dim StartDate As String = Nothing, EndDate As String = Nothing
        If ChkDates.Checked Then
            StartDate = DtpDateBegin.Value.ToString("dd/MM/yyyy")
            EndDate = DtpDateEnd.Value.ToString("dd/MM/yyyy")
        End If
        ' One Boolean per movement-type check box, taken in ChkTypes order, so index 0 is the
        ' first key added in the constructor.
        Dim f = ChkTypes.Select(Function(c) c.Checked).ToArray()
        ' Text filters are trimmed. CStr of the blank reason entry gives an empty string.
        Dim rows = ServiceReports.VinLpnMaterialTransactionVo1GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtLpnCode.Text.Trim(), TxtSku.Text.Trim(),
                                                                    CStr(CmbReason.SelectedValue), StartDate, EndDate, TxtDocument.Text.Trim(),
                                                                    f(0), f(1), f(2), f(3), f(4), f(5), f(6), f(7), f(8), f(9), f(10), f(11), f(12), f(13), f(14))
        ShowReport("MaterialTransactionsFormLbl", rows)
    End Sub
End Class
