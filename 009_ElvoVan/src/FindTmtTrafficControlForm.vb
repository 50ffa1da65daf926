''' <summary>
''' Picks a vehicle of the plant's traffic control (a truck of one of the owner's carriers that has not
''' checked out), found by plate. ShowDialog returns the chosen record, or Nothing.
''' </summary>
Public Class FindTmtTrafficControlForm
    Inherits System.Windows.Forms.Form

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' The service is created with the form, and Search uses it for every lookup.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Friend WithEvents TxtPlate As New TextBox With {.Dock = DockStyle.Fill}
    Friend WithEvents BtnSearch As New Button With {.Dock = DockStyle.Right, .Width = 90}
    ''' <summary>
    ''' MultiSelect is off, so CurrentRow is the one chosen vehicle. AutoGenerateColumns is off, so
    ''' only the four columns added in the constructor appear, each bound by its DataPropertyName.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .MultiSelect = False, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
    Friend WithEvents BtnSelect As New Button With {.Dock = DockStyle.Right, .Width = 90}
    Friend WithEvents BtnClose As New Button With {.Dock = DockStyle.Right, .Width = 90}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ctx = _ctx
        Dim PnlFilter As New Panel With {.Dock = DockStyle.Top, .Height = 30, .Padding = New Padding(4)}
        Dim LblPlate As New Label With {.Dock = DockStyle.Left, .Width = 80, .TextAlign = ContentAlignment.MiddleLeft}
        ' The last control in the collection is docked first. BtnSearch takes the right edge, the
        ' label takes the left, and the Fill textbox, listed first, gets the space that is left;
        ' reordering the array changes the layout.
        PnlFilter.Controls.AddRange({TxtPlate, LblPlate, BtnSearch})
        Dim PnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32, .Padding = New Padding(4)}
        PnlButtons.Controls.AddRange({BtnSelect, BtnClose})
        ' The grid is listed first so that it fills the space between the top filter panel and the
        ' bottom button panel.
        Controls.AddRange({DataGridView1, PnlFilter, PnlButtons})
        Size = New Size(640, 400)
        StartPosition = FormStartPosition.CenterParent
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("TmtTrafficControlFindFrmLbl")
            LblPlate.Text = r.GetString("TmtTrafficControlPlateLbl")
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnSelect.Text = r.GetString("AppSelectBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
            ' Each pair holds the bound property, which is also the column name, and the resource
            ' key of the column header.
            For Each C In {({"TTC_PLATE", "TmtTrafficControlPlateLbl"}), ({"TRK_NAME", "TmtTrafficControlTruckerLbl"}), ({"CRR_NAME", "TmtTrafficControlCarrierLbl"}), ({"TTC_CHECK_IN", "TmtTrafficControlCheckInLbl"})}
                DataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = C(0), .Name = C(0), .HeaderText = r.GetString(C(1)), .Width = 140})
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Shadows hides Form.ShowDialog, so callers get the record instead of a DialogResult. The
    ''' record is cast from the current row's DataBoundItem, so the grid must be bound to
    ''' VMT_TRAFFIC_CONTROL_VO1 items.
    ''' </summary>
    Public Shadows Function ShowDialog() As VMT_TRAFFIC_CONTROL_VO1
        If MyBase.ShowDialog() = DialogResult.OK AndAlso DataGridView1.CurrentRow IsNot Nothing Then
            Return CType(DataGridView1.CurrentRow.DataBoundItem, VMT_TRAFFIC_CONTROL_VO1)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Also runs on Load, so the grid is already filled before anything is typed. A blank or
    ''' whitespace plate is sent as Nothing rather than as an empty string. The filter uses the
    ''' depot's plant id, not the depot id.
    ''' </summary>
    Private Sub Search() Handles BtnSearch.Click, MyBase.Load
        Try
            DataGridView1.DataSource = ServiceOutbound.TmtTrafficControlGetByFilterCheckInNull(ctx.Owner.OWN_ID, ctx.Depot.DPT_PLANT_ID, Plate:=If(TxtPlate.Text.Trim = "", Nothing, TxtPlate.Text.Trim))
        Catch ex As Exception
            ' On a service error the grid keeps whatever it was bound to before.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtPlate_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPlate.KeyUp
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click, DataGridView1.DoubleClick
        ' Setting DialogResult on a modal form closes it. With no current row the form stays open.
        If DataGridView1.CurrentRow IsNot Nothing Then DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Cancel makes ShowDialog return Nothing.
        DialogResult = DialogResult.Cancel
    End Sub

End Class
