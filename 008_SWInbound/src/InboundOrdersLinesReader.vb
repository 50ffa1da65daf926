''' <summary>
''' Scan reader of an inbound order: each SKU read (with the quantity beside it) adds that quantity
''' to the order's line of the item, or makes a new line. Save writes the lines and closes with OK;
''' Close drops what was read and closes with Abort.
''' </summary>
Public Class InboundOrdersLinesReader
    Inherits Form

    Private ctx As SecurityContext
    Private OrderId As Long
    ''' <summary>
    ''' One context lives for the whole form: loaded lines and changes stay tracked until Save and
    ''' are dropped when the form closes.
    ''' </summary>
    Private Context As New ContextInbound
    ''' <summary>
    ''' The DAO is built on the same context, so the lines it creates are tracked together with the
    ''' loaded ones.
    ''' </summary>
    Private TibInboundOrderLinesDao As New TibInboundOrderLinesDao(Context)
    Private Lines As New List(Of TIB_INBOUND_ORDERLINES)
    ''' <summary>
    ''' Item id to SKU, used for the grid; ShowLines looks up every line's item here, so each line
    ''' needs an entry.
    ''' </summary>
    Private Skus As New Dictionary(Of Long, String)
    Friend LblSku As New Label With {.Location = New Point(12, 15), .AutoSize = True}
    Friend WithEvents TxtSku As New TextBox With {.Location = New Point(110, 12), .Width = 220}
    Friend LblQty As New Label With {.Location = New Point(345, 15), .AutoSize = True}
    ''' <summary>
    ''' Quantities start at 1, never go below 1, and allow two decimals.
    ''' </summary>
    Friend NudQty As New NumericUpDown With {.Location = New Point(420, 12), .Minimum = 1, .Maximum = 1000000, .Value = 1, .DecimalPlaces = 2}
    Friend LblMessage As New Label With {.Location = New Point(12, 42), .AutoSize = True, .ForeColor = Color.DarkRed}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(12, 65), .Size = New Size(560, 260), .ReadOnly = True, .AllowUserToAddRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    Friend WithEvents BtnSave As New Button With {.Location = New Point(386, 335), .Width = 90, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Friend WithEvents BtnClose As New Button With {.Location = New Point(482, 335), .Width = 90, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}

    Public Sub New(ByRef _ctx As SecurityContext, OrderId As Long)
        ctx = _ctx
        Me.OrderId = OrderId
        ClientSize = New Size(585, 370)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {LblSku, TxtSku, LblQty, NudQty, LblMessage, DataGridView1, BtnSave, BtnClose})
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TibInboundOrdersReaderFrmLbl")
            LblSku.Text = rs.GetString("TmtItemsSkuLbl")
            LblQty.Text = rs.GetString("AppQtyLbl")
            BtnSave.Text = rs.GetString("AppSaveBtn")
            BtnClose.Text = rs.GetString("AppCloseBtn")
        End Using
        ' Only the order's non-deleted lines are loaded; Read later adds to these.
        Lines.AddRange(From l In Context.TIB_INBOUND_ORDERLINES Where l.IOL_INORDER_ID = OrderId AndAlso l.IOL_DELETED = "N")
        ' SKUs for the items already on the order come from the view; a later row for the same
        ' item overwrites the earlier one.
        For Each v In Context.VIB_INBOUND_ORDERLINES_VO1.Where(Function(l) l.IOL_INORDER_ID = OrderId) : Skus(v.IOL_ITEM_ID) = v.MAI_SKU : Next
        ShowLines()
    End Sub

    Private Sub ShowLines()
        ' Clearing DataSource first makes the grid rebind to the new list, even though its element
        ' type is the same.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = (From l In Lines Select MAI_SKU = Skus(l.IOL_ITEM_ID), l.IOL_QTY, l.IOL_QTY_CS, l.IOL_PACKAGING).ToList
    End Sub

    ''' <summary>
    ''' Column headers are set again after every binding, because the columns are regenerated each
    ''' time.
    ''' </summary>
    Private Sub DataGridView1_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            DataGridView1.Columns("MAI_SKU").HeaderText = rs.GetString("TmtItemsSkuLbl")
            DataGridView1.Columns("IOL_QTY").HeaderText = rs.GetString("AppQtyLbl")
            DataGridView1.Columns("IOL_QTY_CS").HeaderText = rs.GetString("AppQtyCsLbl")
            DataGridView1.Columns("IOL_PACKAGING").HeaderText = rs.GetString("AppPackaginLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Adds Qty of the owner's item with that SKU to the order; False (with the reason shown) when
    ''' there is no such item.
    ''' </summary>
    Public Function Read(Sku As String, Qty As Decimal) As Boolean
        Dim Item As VMT_ITEMS_VO1
        Using ci As New ContextInventory
            ' The filter narrows the search by SKU, and the exact comparison keeps only an item
            ' whose SKU equals the text that was read.
            Item = New TmtItemsDao(ci).GetByFilter(ctx.Owner.OWN_ID, 0, 0, Nothing, Sku:=Sku, Deleted:="N").FirstOrDefault(Function(i) i.MAI_SKU = Sku)
        End Using
        ' An unknown SKU changes nothing; the message names the SKU.
        If Item Is Nothing Then
            LblMessage.Text = String.Format(Util.GetResxMessage("TibInboundOrdersReaderSkuAlert"), Sku)
            Return False
        End If
        ' Keeps the SKU so that a newly added item can be shown in the grid.
        Skus(Item.MAI_ID) = Item.MAI_SKU
        ' Each item has at most one line, so repeated reads of an item add to the same line.
        Dim Line = Lines.FirstOrDefault(Function(l) l.IOL_ITEM_ID = Item.MAI_ID)
        If Line Is Nothing Then
            ' A new line starts at quantity 0; the quantity read is added below, like a repeated
            ' read.
            Line = New TIB_INBOUND_ORDERLINES With {.IOL_INORDER_ID = OrderId, .IOL_ITEM_ID = Item.MAI_ID, .IOL_UOM_ID = Item.MAI_UOM_HANDLING_ID,
                                                    .IOL_PACKAGING = Item.MAI_PACKAGING, .IOL_QTY = 0, .IOL_STATE = "A", .IOL_VALUE = 0, .IOL_REFERENCE = ""}
            TibInboundOrderLinesDao.Create(Line, ctx.UserName)
            Lines.Add(Line)
        End If
        ' A missing quantity counts as 0: for example, 5 already on the line plus a read of 2.5
        ' gives 7.5.
        Line.IOL_QTY = If(Line.IOL_QTY, 0) + Qty
        ' Cases are the quantity divided by the packaging, rounded to 6 places: 7.5 / 12 gives
        ' 0.625. When packaging is 0 or Nothing, the case count is left as it was.
        If Line.IOL_PACKAGING > 0 Then Line.IOL_QTY_CS = Math.Round(CDec(Line.IOL_QTY / Line.IOL_PACKAGING), 6)
        LblMessage.Text = ""
        ShowLines()
        Return True
    End Function

    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp
        ' Only Enter with some non-blank text triggers a read.
        If e.KeyCode <> Keys.Enter OrElse TxtSku.Text.Trim = "" Then Return
        Try
            ' The result is not used; a failed read shows its reason in LblMessage.
            Read(TxtSku.Text.Trim, NudQty.Value)
        Catch ex As Exception
            LblMessage.Text = Util.GetInnerExceptionMessage(ex)
        End Try
        ' The box is cleared and the quantity reset to 1 after every attempt, so the next scan
        ' starts fresh.
        TxtSku.Clear()
        NudQty.Value = 1
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Writes every change tracked by the form's context in one call; if it fails, the form
            ' stays open and the changes stay tracked, so Save can be tried again.
            Context.SaveChanges()
            DialogResult = DialogResult.OK
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Nothing is saved; the tracked changes are dropped when the context is disposed on close.
        DialogResult = DialogResult.Abort
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' The context is disposed however the form is closed.
        Context.Dispose()
        MyBase.OnFormClosed(e)
    End Sub
End Class
