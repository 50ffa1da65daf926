' Lists the owner and depot's packing slips in a grid that is built entirely in code, and opens
' the create and print dialogs from it. The constructor lays out the filter bar, toolbar and
' columns from the language resource file. Search runs on load, on the search button, on Refresh,
' on Enter in a filter box and after every dialog closes. It reloads the state names into States,
' binds at most 500 rows and shows the total count. CellFormatting then replaces each state code
' with its name from States, so States must be filled before the grid is bound. Printing takes
' either the current row or the ids of every selected row.
Imports System.Resources

''' <summary>
''' The packing slips of the owner and depot (MainForm "Albaranes de salida"): filters by number, order
''' document and purchase order; the toolbar creates packing slips for many orders (CreateManyPackingSlipsForm)
''' and prints the selected slip, or all the selected ones together (PrintPackingSlipOutboundForm).
''' </summary>
Public Class QueryTobPackingSlipForm_Mod
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Owner and Depot ids scope every query made here, and the same context is handed to each
    ''' dialog opened from this form.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Friend WithEvents TxtId As New TextBox With {.Width = 80}
    Friend WithEvents TxtDocument As New TextBox With {.Width = 140}
    Friend WithEvents TxtPurchaseOrder As New TextBox With {.Width = 140}
    Friend WithEvents BtnSearch As New Button With {.Width = 90}
    Friend WithEvents ToolStrip1 As New ToolStrip
    ''' <summary>
    ''' These buttons are built in the constructor, once their captions can be read, and their
    ''' Handles clauses attach when each field is assigned.
    ''' </summary>
    Friend WithEvents TlsNew, TlsPrint, TlsPrintMany, TlsRefresh As ToolStripButton
    ''' <summary>
    ''' AutoGenerateColumns is off, so only the columns the constructor adds appear. MultiSelect
    ''' keeps its default, which is what lets TlsPrintMany collect several rows.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
    Friend WithEvents LblCount As New Label With {.Dock = DockStyle.Left, .AutoSize = True}
    Friend WithEvents BtnClose As New Button With {.Dock = DockStyle.Right, .Width = 90}
    ' The states' names (TIN_PACKINGSLIP_ST), as the packing slip search offers them.
    Private States As Dictionary(Of String, String)

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ctx = _ctx
        Dim Filter As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32, .Padding = New Padding(4)}
        Dim PnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32, .Padding = New Padding(4)}
        PnlButtons.Controls.AddRange({LblCount, BtnClose})
        Using r As New ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("QueryTobPackingSlipFrmLbl")
            ' Each pair is a resource key and the box it labels. All three keys also title grid
            ' columns, so changing one key changes both texts.
            For Each f In {({"QueryTobPackingSlipIdLbl", TxtId}), ({"TobOutboundOrdersOrderLbl", TxtDocument}), ({"QueryTobPackingSlipPurchaseOrderLbl", TxtPurchaseOrder})}
                Filter.Controls.Add(New Label With {.Text = r.GetString(CStr(f(0))), .AutoSize = True, .Margin = New Padding(6, 6, 2, 0)})
                Filter.Controls.Add(CType(f(1), Control))
            Next
            Filter.Controls.Add(BtnSearch)
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
            TlsNew = New ToolStripButton(r.GetString("AppNewTls")) : TlsPrint = New ToolStripButton(r.GetString("AppPrintTls"))
            TlsPrintMany = New ToolStripButton(r.GetString("QueryTobPackingSlipPrintManyTls")) : TlsRefresh = New ToolStripButton(r.GetString("QueryTobProcessOrdersRefreshTls"))
            ToolStrip1.Items.AddRange({TlsNew, New ToolStripSeparator, TlsPrint, TlsPrintMany, New ToolStripSeparator, TlsRefresh})
            For Each C In {({"TPS_ID", "QueryTobPackingSlipIdLbl"}), ({"TPS_DATE", "QueryTobPackingSlipDateLbl"}), ({"OBO_ORDER", "TobOutboundOrdersOrderLbl"}),
                           ({"OBO_PURCHASE_ORDER", "QueryTobPackingSlipPurchaseOrderLbl"}), ({"TPS_RECEIVER", "QueryTobPackingSlipReceiverLbl"}), ({"TPS_STATE", "TobProcessOrdersStateLbl"}),
                           ({"PRO_ID", "TobProcessOrdersIdLbl"}), ({"TPS_CREATED_BY", "AudCreatedByLbl"})}
                ' Name equals DataPropertyName so that CellFormatting can find the state column as
                ' "TPS_STATE".
                DataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = C(0), .Name = C(0), .HeaderText = r.GetString(C(1)), .Width = 120})
            Next
        End Using
        ' Docking is laid out from the end of this collection: the button panel takes the bottom,
        ' then the toolbar and the filter bar stack at the top, and the grid, added first, fills
        ' what is left.
        Controls.AddRange({DataGridView1, Filter, ToolStrip1, PnlButtons})
        Size = New Size(1000, 560)
    End Sub

    ''' <summary>Lists the packing slips that pass the filters, newest first.</summary>
    Private Sub Search() Handles MyBase.Load, BtnSearch.Click, TlsRefresh.Click
        Try
            ' An empty box gives 0, which means no id filter. Pasted text that Long.Parse cannot
            ' read throws and goes to ShowError, and the grid keeps its previous rows.
            Dim Id As Long = If(TxtId.Text.Trim = "", 0, Long.Parse(TxtId.Text.Trim))
            Dim Document = If(TxtDocument.Text.Trim = "", Nothing, TxtDocument.Text.Trim), Purchase = If(TxtPurchaseOrder.Text.Trim = "", Nothing, TxtPurchaseOrder.Text.Trim)
            ' This must run before the grid is bound, because binding fires CellFormatting, which
            ' reads States. If two states shared a CODE, ToDictionary would throw and the grid
            ' would not be rebound.
            States = ServiceOutbound.TmtGetStatesPackingSlip().ToDictionary(Function(s) s.CODE, Function(s) s.DESCRIPTION)
            ' The zeros and Date.MinValue switch off the order type, order, date and process
            ' filters, and Nothing switches off the state filter. 0 and 500 go in as Skip and
            ' Take, and the empty sort falls back to TPS_ID DESC.
            DataGridView1.DataSource = ServiceOutbound.VinPackingSlipGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, 0, 0, Date.MinValue, Nothing, 0, 500, "", Purchase, Document, 0)
            Using r As New ResXResourceSet(My.Resources.langFile)
                ' The count applies the same filters without paging. With 730 matches, the grid
                ' holds 500 rows while the label says 730.
                LblCount.Text = r.GetString("AppRowCountLbl") & ServiceOutbound.VinPackingSlipCountGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, 0, 0, Date.MinValue, Nothing, Purchase, Document, 0)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub Filter_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtDocument.KeyUp, TxtPurchaseOrder.KeyUp
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Appending "" turns a null cell into an empty key, so ContainsKey does not throw. Codes
        ' that have no entry are shown as stored.
        If DataGridView1.Columns(e.ColumnIndex).Name = "TPS_STATE" AndAlso States.ContainsKey(e.Value & "") Then e.Value = States(e.Value & "")
    End Sub

    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtId.KeyPress
        ' Pasted text does not raise KeyPress, so TxtId can still hold text that Long.Parse
        ' rejects.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    Private Sub ShowForm(f As Form)
        Try
            ' A form shown with ShowDialog is not disposed when it closes, so the Using block
            ' disposes it.
            Using f
                f.ShowDialog(Me)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' This runs whether the dialog succeeded, was cancelled or threw.
        Search()
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        ShowForm(New CreateManyPackingSlipsForm(ctx))
    End Sub

    Private Sub TlsPrint_Click(sender As Object, e As EventArgs) Handles TlsPrint.Click, DataGridView1.DoubleClick
        ' An empty grid has no current row.
        If DataGridView1.CurrentRow Is Nothing Then Return
        ' The cast holds because Search binds a List(Of VOB_OUTBOUND_PACKINGSLIP_VO1).
        Dim Slip = CType(DataGridView1.CurrentRow.DataBoundItem, VOB_OUTBOUND_PACKINGSLIP_VO1)
        ' The report lists the lines of the slips in tpsIds, here only this one.
        ShowForm(New PrintPackingSlipOutboundForm(ctx, False, Slip, New List(Of Long) From {Slip.TPS_ID}))
    End Sub

    Private Sub TlsPrintMany_Click(sender As Object, e As EventArgs) Handles TlsPrintMany.Click
        Dim Ids = DataGridView1.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, VOB_OUTBOUND_PACKINGSLIP_VO1).TPS_ID).ToList()
        ' Nothing selected means no dialog opens.
        If Ids.Count = 0 Then Return
        ' Unlike TlsPrint_Click, this passes True and no single slip, only the ids.
        ShowForm(New PrintPackingSlipOutboundForm(ctx, True, Nothing, Ids))
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

End Class
