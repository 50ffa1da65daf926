''' <summary>
''' Inventory of materials: the content of every LPN of the owner in the depot as it stood at the
''' end of the chosen day (VIN_LPN_INVENTORY_CONTENT_VO1).
''' </summary>
Public Class InventoryItemsForm
    Inherits ReportScreenForm

    Private ReadOnly DtpProcessDate As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New(_ctx, "InventoryItemsFormLbl", "InventoryItemsPathMenuLbl")
        AddFilter("InventoryProcessDateLbl", DtpProcessDate)
        PanelFilters.Controls.Add(BtnSearch)
    End Sub

    Protected Overrides Sub RefreshReport()
        Dim rows = ServiceReports.VinLpnContentInventoryGetListVO1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, DtpProcessDate.Value.Date)
        ShowReport("InventoryItemsFormLbl", rows, New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateValue", DtpProcessDate.Value.ToShortDateString()))
    End Sub
End Class
