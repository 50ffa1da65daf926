''' <summary>
''' Picks process orders of the owner and depot (by number or description) to add to an orders plan.
''' ShowDialog returns one plan line per chosen process order, or Nothing.
''' </summary>
Public Class FindTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Friend WithEvents TxtId As New TextBox With {.Dock = DockStyle.Left, .Width = 90}
    Friend WithEvents TxtDescription As New TextBox With {.Dock = DockStyle.Fill}
    Friend WithEvents LblId As New Label With {.Dock = DockStyle.Left, .Width = 110, .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents LblDescription As New Label With {.Dock = DockStyle.Left, .Width = 150, .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents BtnSearch As New Button With {.Dock = DockStyle.Right, .Width = 90}
    ''' <summary>
    ''' MultiSelect keeps its default of True, so several process orders can be chosen at once;
    ''' ShowDialog makes one plan line from each selected row.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
    Friend WithEvents BtnSelect As New Button With {.Dock = DockStyle.Right, .Width = 90}
    Friend WithEvents BtnClose As New Button With {.Dock = DockStyle.Right, .Width = 90}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ctx = _ctx
        Dim PnlFilter As New Panel With {.Dock = DockStyle.Top, .Height = 30, .Padding = New Padding(4)}
        ' Docking runs from the last control to the first. The result reads, left to right: LblId,
        ' TxtId, LblDescription, then TxtDescription filling the rest, with BtnSearch on the
        ' right.
        PnlFilter.Controls.AddRange({TxtDescription, LblDescription, TxtId, LblId, BtnSearch})
        Dim PnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32, .Padding = New Padding(4)}
        PnlButtons.Controls.AddRange({BtnSelect, BtnClose})
        ' The grid is listed first so that it is docked last and fills the space between the two
        ' panels.
        Controls.AddRange({DataGridView1, PnlFilter, PnlButtons})
        Size = New Size(720, 420)
        StartPosition = FormStartPosition.CenterParent
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("FindTobProcessOrdersFrmLbl")
            LblId.Text = r.GetString("TobProcessOrdersIdLbl")
            LblDescription.Text = r.GetString("OrderPickingDescriptionLbl")
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnSelect.Text = r.GetString("AppSelectBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
            For Each C In {({"PRO_ID", "TobProcessOrdersIdLbl"}), ({"PRO_DESCRIPTION", "OrderPickingDescriptionLbl"}), ({"POT_NAME", "TobProcessOrdersTypeLbl"}),
                           ({"POS_DESCRIPTION", "TobProcessOrdersStateLbl"}), ({"PRO_LINES", "TobProcessOrdersQuantityLbl"}), ({"PRO_CREATED_ON", "AudCreatedOnLbl"})}
                DataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = C(0), .Name = C(0), .HeaderText = r.GetString(C(1)), .Width = 110})
            Next
        End Using
    End Sub

    Public Shadows Function ShowDialog() As List(Of VOB_ORDERPLANNING_LINES)
        If MyBase.ShowDialog() <> DialogResult.OK Then Return Nothing
        ' Rows are sorted by grid index, so the lines follow the grid's order whatever order they
        ' were selected in. DataBoundItem is cast to DataRowView, so the source must be a
        ' DataTable. PRO_STATE and PRO_CREATED_BY are read from the row although no column shows
        ' them. CLng, CDec and CDate throw on DBNull, while ToString on DBNull gives an empty
        ' string.
        Return DataGridView1.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).Select(Function(g) CType(g.DataBoundItem, DataRowView).Row).Select(Function(r) New VOB_ORDERPLANNING_LINES With {
            .OPL_PROCESSORDER_ID = CLng(r("PRO_ID")), .PRO_DESCRIPTION = r("PRO_DESCRIPTION").ToString, .PRO_STATE = r("PRO_STATE").ToString, .POS_DESCRIPTION = r("POS_DESCRIPTION").ToString,
            .POT_NAME = r("POT_NAME").ToString, .PRO_LINES = CDec(r("PRO_LINES")), .PRO_CREATED_BY = r("PRO_CREATED_BY").ToString, .PRO_CREATED_ON = CDate(r("PRO_CREATED_ON"))}).ToList()
    End Function

    Private Sub Search() Handles BtnSearch.Click, MyBase.Load
        Try
            Dim Count As Decimal
            ' An empty id becomes 0. Text that is not a whole number makes Long.Parse throw, and
            ' the catch below shows the error.
            Dim Id As Long = If(TxtId.Text.Trim = "", 0, Long.Parse(TxtId.Text))
            ' Unlike the traffic control picker, this filters by the depot id. A blank description
            ' is sent as Nothing.
            DataGridView1.DataSource = ServiceOutbound.TobProcessOrdersGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, 200, "", Count, Id, If(TxtDescription.Text.Trim = "", Nothing, TxtDescription.Text.Trim))
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub Filter_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtDescription.KeyUp
        ' Enter in either filter box runs the same search.
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click, DataGridView1.DoubleClick
        ' Needs at least one selected row. A double-click selects in the same way.
        If DataGridView1.SelectedRows.Count > 0 Then DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
