' Lists the owner and depot's picking processes in a code-built grid bound to a DataTable, and
' runs the toolbar actions on the one selected row. The constructor builds the filter bar, toolbar
' and columns from the language resource file. Load fills the state combo with a blank first entry
' and only then runs the first Search, so the combo holds a value before it is read. Each action
' reads the current row through Selected. Most of them go through Open, which shows a modal
' dialog, disposes it and lists the processes again. Processing and deleting call the service
' directly after a confirmation, and they skip the new listing when the user declines.
Imports System.Resources

''' <summary>
''' The picking processes of the owner and depot (MainForm "Preparación de pedidos"): filters by id,
''' description, order number and state; the toolbar creates and edits a process (CreateEditTobProcessOrdersForm),
''' deletes a pending one, books its stock (CreatedEditBookingOrderPkForm), makes its picking tasks from that stock
''' (SpProcessOrdersVld/SpProcessOrders), opens its picking tasks
''' (TaskTobProcessOrdersForm_Mod), hands its tasks to users (ManageTaskByProcessForm), shows its lines
''' (ProcessOrderLinesForm) and its cartonization (CartonizacionCxsForm).
''' </summary>
Public Class QueryTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Owner and Depot ids scope the searches and the processing, and the context is passed on
    ''' to every dialog opened from here.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Friend WithEvents TxtId As New TextBox With {.Width = 70}
    Friend WithEvents TxtDescription As New TextBox With {.Width = 180}
    Friend WithEvents TxtOrder As New TextBox With {.Width = 110}
    ''' <summary>
    ''' DropDownList stops typed text, so only a listed state code or the blank entry's value
    ''' reaches the state filter.
    ''' </summary>
    Friend WithEvents CmbStates As New ComboBox With {.Width = 130, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents BtnSearch As New Button With {.Width = 90}
    Friend WithEvents ToolStrip1 As New ToolStrip
    ''' <summary>
    ''' These buttons are created in the constructor from resource captions, and their Handles
    ''' clauses attach when each field is assigned.
    ''' </summary>
    Friend WithEvents TlsNew, TlsOpen, TlsDelete, TlsBooking, TlsProcess, TlsTasks, TlsManageTasks, TlsLines, TlsCartonize, TlsRefresh As ToolStripButton
    ''' <summary>
    ''' With MultiSelect off, every action works on the single current row that Selected returns.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .MultiSelect = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
    Friend WithEvents LblCount As New Label With {.Dock = DockStyle.Left, .AutoSize = True}
    Friend WithEvents BtnClose As New Button With {.Dock = DockStyle.Right, .Width = 90}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ctx = _ctx
        Dim Filter As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32, .Padding = New Padding(4)}
        Dim PnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32, .Padding = New Padding(4)}
        PnlButtons.Controls.AddRange({LblCount, BtnClose})
        Using r As New ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("QueryTobProcessOrdersFrmLbl")
            ' Each pair is a resource key and its control. Three of these keys also title grid
            ' columns.
            For Each f In {({"TobProcessOrdersIdLbl", TxtId}), ({"OrderPickingDescriptionLbl", TxtDescription}), ({"TobOutboundOrdersOrderLbl", TxtOrder}), ({"TobProcessOrdersStateLbl", CmbStates})}
                Filter.Controls.Add(New Label With {.Text = r.GetString(CStr(f(0))), .AutoSize = True, .Margin = New Padding(6, 6, 2, 0)})
                Filter.Controls.Add(CType(f(1), Control))
            Next
            Filter.Controls.Add(BtnSearch)
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
            ' The lambda captures r, so it may only be called inside this Using block, before the
            ' resource set is disposed.
            Dim Tool = Function(Key As String) New ToolStripButton(r.GetString(Key))
            TlsNew = Tool("AppNewTls") : TlsOpen = Tool("AppOpenTls") : TlsDelete = Tool("AppDeleteTls")
            TlsBooking = Tool("QueryTobProcessOrdersBookingTls") : TlsProcess = Tool("TobOutboundOrdersProcessTls") : TlsTasks = Tool("QueryTobProcessOrdersTasksTls")
            TlsManageTasks = Tool("QueryTobProcessOrdersManageTasksTls") : TlsLines = Tool("QueryTobProcessOrdersLinesTls")
            TlsCartonize = Tool("QueryTobProcessOrdersCartonizeTls") : TlsRefresh = Tool("QueryTobProcessOrdersRefreshTls")
            ToolStrip1.Items.AddRange({TlsNew, TlsOpen, TlsDelete, New ToolStripSeparator, TlsBooking, TlsProcess, TlsTasks, TlsManageTasks, TlsLines, TlsCartonize, New ToolStripSeparator, TlsRefresh})
            For Each C In {({"PRO_ID", "TobProcessOrdersIdLbl"}), ({"PRO_DESCRIPTION", "OrderPickingDescriptionLbl"}), ({"POT_NAME", "TobProcessOrdersTypeLbl"}),
                           ({"POS_DESCRIPTION", "TobProcessOrdersStateLbl"}), ({"PRO_LINES", "TobProcessOrdersQuantityLbl"}), ({"OBO_ORDERS", "TobProcessOrdersManageTaskOrdersLbl"}),
                           ({"PRO_PROGRESS", "QueryTobProcessOrdersProgressLbl"}), ({"PRO_STAGE", "QueryTobProcessOrdersStageLbl"}), ({"PRO_CREATED_BY", "AudCreatedByLbl"}), ({"PRO_CREATED_ON", "AudCreatedOnLbl"})}
                ' Name equals the bound property name, so Columns("PRO_PROGRESS") below can find
                ' the column.
                DataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = C(0), .Name = C(0), .HeaderText = r.GetString(C(1)), .Width = 110})
            Next
            ' P0 multiplies by 100 and drops the decimals. A stored 0.456 shows as about 46 %,
            ' with the symbol placed by the current culture. The format only applies when the
            ' column holds a number.
            DataGridView1.Columns("PRO_PROGRESS").DefaultCellStyle.Format = "P0"
        End Using
        ' Docking is laid out from the end of this collection: the bottom panel first, then the
        ' toolbar above the filter bar, and the grid, added first, fills the rest.
        Controls.AddRange({DataGridView1, Filter, ToolStrip1, PnlButtons})
        Size = New Size(1000, 560)
    End Sub

    Private Sub QueryTobProcessOrdersForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim States = ServiceOutbound.TobProcessOrderStatesGetCList()
        ' The blank first entry is the "any state" choice, and Search turns its "" into Nothing.
        States.Insert(0, New TOB_PROCESSORDER_STATES_VL With {.POS_CODE = "", .POS_DESCRIPTION = ""})
        CmbStates.DisplayMember = "POS_DESCRIPTION"
        CmbStates.ValueMember = "POS_CODE"
        ' DisplayMember and ValueMember are set before DataSource, so the first binding already
        ' uses them.
        CmbStates.DataSource = States
        ' The first search happens here rather than in the constructor, so the combo is already
        ' filled.
        Search()
    End Sub

    ''' <summary>Lists the root processes that pass the filters.</summary>
    Private Sub Search()
        Try
            ' Count is passed to TobProcessOrdersGetByFilter together with the 0, 500 and empty
            ' sort, and is then shown in LblCount.
            Dim Count As Decimal
            ' An empty box gives 0, meaning no id. Text that Long.Parse rejects throws and is
            ' reported by ShowError.
            Dim Id As Long = If(TxtId.Text.Trim = "", 0, Long.Parse(TxtId.Text.Trim))
            ' Blank boxes become Nothing so that filter is dropped. The blank entry's value and a
            ' missing selection both compare equal to "" in VB, so either one removes the state
            ' filter.
            DataGridView1.DataSource = ServiceOutbound.TobProcessOrdersGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, 500, "", Count, Id,
                If(TxtDescription.Text.Trim = "", Nothing, TxtDescription.Text.Trim), State:=If(CStr(CmbStates.SelectedValue) = "", Nothing, CStr(CmbStates.SelectedValue)),
                OboOrder:=If(TxtOrder.Text.Trim = "", Nothing, TxtOrder.Text.Trim))
            Using r As New ResXResourceSet(My.Resources.langFile)
                LblCount.Text = r.GetString("AppRowCountLbl") & Count
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click, TlsRefresh.Click
        Search()
    End Sub

    Private Sub Filter_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtDescription.KeyUp, TxtOrder.KeyUp
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtId.KeyPress
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>The process of the selected row, or Nothing.</summary>
    Private Function Selected() As DataRow
        If DataGridView1.CurrentRow Is Nothing Then Return Nothing
        ' The cast works because the grid is bound to a DataTable, whose rows arrive as
        ' DataRowView.
        Return CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    ''' <summary>Opens the dialog (or nothing without a selection when it needs one) and lists again after it.</summary>
    Private Sub Open(Make As Func(Of DataRow, Form), Optional NeedsRow As Boolean = True)
        Dim Row = Selected()
        ' TlsNew passes NeedsRow False, so its factory runs even when the grid is empty and
        ' receives Nothing.
        If NeedsRow AndAlso Row Is Nothing Then Return
        Try
            ' Make builds the dialog from the row, and Using disposes the dialog once ShowDialog
            ' returns. An exception from Make or from the dialog goes to ShowError.
            Using f = Make(Row)
                f.ShowDialog(Me)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' This runs in every case, including cancel and error.
        Search()
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        ' The factory ignores r, and the dialog gets CREAR with Nothing in place of a row.
        Open(Function(r) New CreateEditTobProcessOrdersForm(ctx, Util.ActionForm.CREAR, Nothing), False)
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click, DataGridView1.DoubleClick
        ' This opens the same dialog in EDITAR mode with the selected row, and a double-click on
        ' the grid does the same.
        Open(Function(r) New CreateEditTobProcessOrdersForm(ctx, Util.ActionForm.EDITAR, r))
    End Sub

    Private Sub TlsBooking_Click(sender As Object, e As EventArgs) Handles TlsBooking.Click
        Open(Function(r) New CreatedEditBookingOrderPkForm(ctx, r))
    End Sub

    ''' <summary>Makes the picking tasks of the selected process from its booked stock, once the validation allows it.</summary>
    Private Sub TlsProcess_Click(sender As Object, e As EventArgs) Handles TlsProcess.Click
        Dim Row = Selected()
        If Row Is Nothing Then Return
        Try
            Dim Id = CLng(Row("PRO_ID"))
            ' Validation comes first. If it throws, no confirmation is asked, ShowError reports
            ' the error and the grid is still listed again.
            ServiceOutbound.SpProcessOrdersVld(Id, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Nothing)
            Using r As New ResXResourceSet(My.Resources.langFile)
                ' Declining returns from the method at once, so the final Search is skipped.
                If MessageBox.Show(r.GetString("QueryTobProcessOrdersMsgBoxConfirmProcessAlert"), r.GetString("AppMsgBoxConfirmTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                ServiceOutbound.SpProcessOrders(Id, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Nothing, ctx.UserName)
                MessageBox.Show(r.GetString("QueryTobProcessOrdersProcessedAlert"), r.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        Search()
    End Sub

    Private Sub TlsTasks_Click(sender As Object, e As EventArgs) Handles TlsTasks.Click
        ' The task dialog receives the process id and the PK task type as text.
        Open(Function(r) New TaskTobProcessOrdersForm_Mod(ctx, CLng(r("PRO_ID")), Util.TaskTypes.PK.ToString))
    End Sub

    Private Sub TlsManageTasks_Click(sender As Object, e As EventArgs) Handles TlsManageTasks.Click
        Open(Function(r) New ManageTaskByProcessForm(ctx, r))
    End Sub

    Private Sub TlsLines_Click(sender As Object, e As EventArgs) Handles TlsLines.Click
        Open(Function(r) New ProcessOrderLinesForm(ctx, CLng(r("PRO_ID"))))
    End Sub

    Private Sub TlsCartonize_Click(sender As Object, e As EventArgs) Handles TlsCartonize.Click
        Open(Function(r) New CartonizacionCxsForm(ctx, CLng(r("PRO_ID"))))
    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Dim Row = Selected()
        If Row Is Nothing Then Return
        Using r As New ResXResourceSet(My.Resources.langFile)
            ' Declining returns before the delete and before the final Search, and the Using block
            ' still disposes r.
            If MessageBox.Show(r.GetString("QueryTobProcessOrdersMsgBoxConfirmDeleteAlert"), r.GetString("AppMsgBoxConfirmTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        End Using
        Try
            ServiceOutbound.TobProcessOrdersDelete(CLng(Row("PRO_ID")), ctx.UserName)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' The list refreshes even when the delete threw.
        Search()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

End Class
