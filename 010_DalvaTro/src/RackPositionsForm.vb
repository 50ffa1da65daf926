''' <summary>
''' Location map: the depot's rack positions with their state and content (VLY_RACK_POSITIONS_VO2)
''' and the number of positions per section and state (VLY_RACK_POSITIONS_VO3, "DataSet3").
''' </summary>
Public Class RackPositionsForm
    Inherits ReportScreenForm

    ''' <summary>
    ''' The choice in CmbSection drives the lanes offered in CmbLane, through LoadLanes.
    ''' </summary>
    Private ReadOnly CmbSection As New ComboBox With {.Width = 140}, CmbLane As New ComboBox With {.Width = 140}, CmbPairOdd As New ComboBox With {.Width = 90}
    Private ReadOnly TxtColumn As New TextBox With {.Width = 40}, TxtHeight As New TextBox With {.Width = 40}, TxtDepth As New TextBox With {.Width = 40}
    Private ReadOnly TxtLpn As New TextBox, TxtSku As New TextBox, TxtCode As New TextBox
    ''' <summary>
    ''' Each check box is passed as one state flag to the position query. ChkAll is sent first,
    ''' ahead of the five state boxes.
    ''' </summary>
    Private ReadOnly ChkAll As CheckBox, ChkDL As CheckBox, ChkDO As CheckBox, ChkRI As CheckBox, ChkRE As CheckBox, ChkBL As CheckBox

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New(_ctx, "RackPositionsFormLbl", "RackPositionsPathMenuLbl")
        AddFilter("TlySectionsLbl", CmbSection)
        AddFilter("TlyLanesLbl", CmbLane)
        AddFilter("TlyRackPositionsColumnLbl", TxtColumn)
        AddFilter("TlyRackPositionsHeightLbl", TxtHeight)
        AddFilter("TlyRackPositionsPairOddLbl", CmbPairOdd)
        AddFilter("TlyRackPositionsDepthLbl", TxtDepth)
        AddFilter("TlyRackPositionsCodeLbl", TxtCode)
        AddFilter("InventoryLpnCodeLbl", TxtLpn)
        AddFilter("InventoryItemsFormSkuLbl", TxtSku)
        ChkAll = AddCheck("AppAllLbl")
        ChkDL = AddCheck("RackPositionsStateDLChk")
        ChkDO = AddCheck("RackPositionsStateDOChk")
        ChkRI = AddCheck("RackPositionsStateRIChk")
        ChkRE = AddCheck("RackPositionsStateREChk")
        ChkBL = AddCheck("RackPositionsStateBLChk")
        ' ChkAll starts ticked, so the first search sends its flag as True.
        ChkAll.Checked = True
        PanelFilters.Controls.Add(BtnSearch)
        ' Sections are bound before LoadLanes runs, because LoadLanes reads
        ' CmbSection.SelectedValue.
        Bind(CmbSection, ServiceReports.TlySectionsGetCList(ctx.Depot.DPT_ID), "SEC_DESCRIPTION", "SEC_ID")
        Bind(CmbPairOdd, ServiceReports.TlyRackPositionsGetPairOddColumns(), "DESCRIPTION", "CODE")
        LoadLanes()
        ' SelectionChangeCommitted fires on the user's choices, not on programmatic ones. Lanes
        ' are therefore loaded once here for the initial section and again after each user change.
        AddHandler CmbSection.SelectionChangeCommitted, Sub() LoadLanes()
    End Sub

    Private Sub LoadLanes()
        ' With an empty section list, SelectedValue is Nothing and CLng turns it into 0.
        Bind(CmbLane, ServiceReports.TlyLanesGetCList(CLng(CmbSection.SelectedValue)), "LAN_DESCRIPTION", "LAN_ID")
    End Sub

    Protected Overrides Sub RefreshReport()
        ' The section id is read once and used for both the rows and the totals, so the two data
        ' sets describe the same section.
        Dim SectionId As Long = CLng(CmbSection.SelectedValue)
        ' Owner and item are passed as 0. NumberOf turns empty text into 0. Non-numeric text makes
        ' CLng throw, and BtnSearch_Click shows that as an error message.
        Dim rows = ServiceReports.VlyRackPositionsVo2GetByFilter(ctx.Depot.DPT_ID, 0, 0, SectionId, CLng(CmbLane.SelectedValue),
                                                               NumberOf(TxtColumn), NumberOf(TxtHeight), CStr(CmbPairOdd.SelectedValue), NumberOf(TxtDepth),
                                                               TxtLpn.Text.Trim(), TxtSku.Text.Trim(), TxtCode.Text.Trim(),
                                                               ChkAll.Checked, ChkDL.Checked, ChkDO.Checked, ChkRI.Checked, ChkRE.Checked, ChkBL.Checked)
        ShowReport("RackPositionsFormLbl", rows)
        ' Added after ShowReport because ShowReport clears all data sources. The viewer is then
        ' refreshed again so the totals appear.
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet3",
            ServiceReports.VlyRackPositionsVo2GetTotalByState(ctx.Depot.DPT_ID, 0, 0, SectionId)))
        ReportViewer1.RefreshReport()
    End Sub
End Class
