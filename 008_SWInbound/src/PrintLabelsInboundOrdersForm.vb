''' <summary>
''' Asks how many labels of one order line to print; Qty holds the answer when the dialog ends
''' with OK. The order row and the line row are the grids' rows.
''' </summary>
Public Class PrintLabelsInboundOrdersForm
    Inherits Form

    Private ctx As SecurityContext
    Friend LblOrder As New Label With {.Location = New Point(12, 12), .AutoSize = True}
    Friend LblItem As New Label With {.Location = New Point(12, 38), .AutoSize = True}
    Friend LblQty As New Label With {.Location = New Point(12, 68), .AutoSize = True}
    Friend NudQty As New NumericUpDown With {.Location = New Point(150, 66), .Minimum = 1, .Maximum = 100000, .Value = 1}
    Friend WithEvents BtnPrint As New Button With {.Location = New Point(150, 105), .Width = 90, .DialogResult = DialogResult.OK}
    Friend WithEvents BtnClose As New Button With {.Location = New Point(250, 105), .Width = 90, .DialogResult = DialogResult.Cancel}

    Public Sub New(ByRef _ctx As SecurityContext, OrderRow As DataRow, LineRow As DataRow)
        ctx = _ctx
        ClientSize = New Size(360, 145)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {LblOrder, LblItem, LblQty, NudQty, BtnPrint, BtnClose})
        AcceptButton = BtnPrint
        CancelButton = BtnClose
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TibInboundOrdersPrintLabelsFrmLbl")
            LblOrder.Text = rs.GetString("TibInboundOrdersOrderLbl") & " " & OrderRow("IBO_ORDER").ToString
            LblItem.Text = rs.GetString("TmtItemsSkuLbl") & " " & LineRow("MAI_SKU").ToString & " - " & LineRow("MAI_DESCRIPTION").ToString
            LblQty.Text = rs.GetString("TibInboundOrdersLabelsQtyLbl")
            BtnPrint.Text = rs.GetString("AppPrintBtn")
            BtnClose.Text = rs.GetString("AppCloseBtn")
        End Using
        ' One label per case of the line, at least one.
        If Not IsDBNull(LineRow("IOL_QTY_CS")) Then NudQty.Value = Math.Min(NudQty.Maximum, Math.Max(1, Math.Ceiling(CDec(LineRow("IOL_QTY_CS")))))
    End Sub

    Public ReadOnly Property Qty As Long
        Get
            Return CLng(NudQty.Value)
        End Get
    End Property
End Class
