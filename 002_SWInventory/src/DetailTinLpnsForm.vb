''' <summary>
''' Shows one LPN: its header (type, state, interface, children, location), its item lines, and
''' the detail of the line picked. The code is an LPN code, or "IT" and an LPN item id to open the
''' LPN that holds that line with the line picked.
''' </summary>
Public Class DetailTinLpnsForm
    Inherits Form

    Private ctx As SecurityContext
    Private ServiceInventory As IServiceInventory = New ServiceInventory
    Private Code As String
    Private Items As List(Of VIN_LPNITEMS_VO4)
    Friend WithEvents ListViewLpn As New ListView
    Friend WithEvents ListViewItems As New ListView
    Friend WithEvents ListViewDetail As New ListView

    ''' <summary>
    ''' Each of the three lists gets two unnamed columns (140 and 160 pixels) and one 33.3 percent
    ''' column style. With ColumnCount 3 and RowCount 1, Controls.Add places them left to right in
    ''' equal thirds: header, lines, detail.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal _Code As String)
        ctx = _ctx
        Code = _Code
        Dim Layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 1}
        For Each Lv As ListView In {ListViewLpn, ListViewItems, ListViewDetail}
            Lv.Dock = DockStyle.Fill
            Lv.View = View.Details
            Lv.FullRowSelect = True
            Lv.HideSelection = False
            Lv.Columns.Add("", 140)
            Lv.Columns.Add("", 160)
            Layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3F))
            Layout.Controls.Add(Lv)
        Next
        ' With one selection at most, SelectedItems(0) in the selection handler is always the
        ' single picked line.
        ListViewItems.MultiSelect = False
        Controls.Add(Layout)
        Size = New Size(900, 420)
        StartPosition = FormStartPosition.CenterParent
        Text = Util.GetResxMessage("VinLpnsVo1LPNLbl")
    End Sub

    ''' <summary>
    ''' For "IT42", ItemId becomes 42, that line is fetched, and its LPN_CODE opens the LPN. A
    ''' non-numeric suffix makes CLng throw, which the Catch shows as a warning. A plain LPN code
    ''' leaves ItemId at 0, so a line is preselected only if its LPI_ID is 0.
    ''' </summary>
    Private Sub DetailTinLpnsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim LpnCode As String = Code
            Dim ItemId As Long = 0
            If Code IsNot Nothing AndAlso Code.StartsWith("IT") Then
                ItemId = CLng(Code.Substring(2))
                Dim Line As VIN_LPNITEMS_VO1 = ServiceInventory.VinLpnItemsVo1GetById(ItemId)
                If Line Is Nothing Then Throw New Exception(Util.GetResxMessage("VinLpnsVo1NotFoundAlert"))
                LpnCode = Line.LPN_CODE
            End If
            Dim Lpn As VIN_LPNS_VO6 = ServiceInventory.VinLpnsVo6GetByCode(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, LpnCode)
            If Lpn Is Nothing Then Throw New Exception(Util.GetResxMessage("VinLpnsVo1NotFoundAlert"))
            Util.ShowLpn(ListViewLpn, Lpn)
            ' Items is kept in a field after loading, and each row's Tag holds its own item for
            ' the selection handler.
            Items = ServiceInventory.VinLpnItemsVo4ListByLpnCode(LpnCode)
            For Each Item As VIN_LPNITEMS_VO4 In Items
                Dim Row As ListViewItem = ListViewItems.Items.Add(Item.MAI_SKU)
                Row.SubItems.Add(Item.MAI_DESCRIPTION)
                Row.Tag = Item
                ' Setting Selected raises SelectedIndexChanged, which fills the detail pane for
                ' the line named in the "IT" code.
                If Item.LPI_ID = ItemId Then Row.Selected = True
            Next
        Catch ex As Exception
            ' Any failure leaves the form open, showing whatever was filled before the error.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ListViewItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewItems.SelectedIndexChanged
        If ListViewItems.SelectedItems.Count > 0 Then
            ' The Tag was set to a VIN_LPNITEMS_VO4 when the row was added, so the CType always
            ' matches.
            Util.ShowItemDetail(ListViewDetail, CType(ListViewItems.SelectedItems(0).Tag, VIN_LPNITEMS_VO4))
        End If
    End Sub
End Class
