Imports System.Resources

''' <summary>
''' The order plans of the owner and depot (MainForm "Órdenes de planificación"): filters by name and plan type;
''' the toolbar creates and edits a plan with its processes (CreateEditOrdersPlanningForm) and deletes one.
''' </summary>
Public Class QueryOrdersPlanningForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies the owner and depot IDs used as filters by every service call on this form, and the
    ''' user name sent on delete.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Friend WithEvents TxtName As New TextBox With {.Width = 200}
    Friend WithEvents CmbTypes As New ComboBox With {.Width = 160, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents BtnSearch As New Button With {.Width = 90}
    Friend WithEvents ToolStrip1 As New ToolStrip
    ''' <summary>
    ''' These four buttons are only declared here. The constructor creates them once their texts
    ''' have been read.
    ''' </summary>
    Friend WithEvents TlsNew, TlsOpen, TlsDelete, TlsRefresh As ToolStripButton
    ''' <summary>
    ''' AutoGenerateColumns is off, so only the columns added in the constructor appear, each bound
    ''' through its DataPropertyName.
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
            Text = r.GetString("QueryOrdersPlanningFrmLbl")
            ' Each pair holds a label's resource key and the control it names. The label is added
            ' first, so the flow panel shows it to the left of its control.
            For Each f In {({"QueryOrdersPlanningNameLbl", TxtName}), ({"QueryOrdersPlanningTypeLbl", CmbTypes})}
                Filter.Controls.Add(New Label With {.Text = r.GetString(CStr(f(0))), .AutoSize = True, .Margin = New Padding(6, 6, 2, 0)})
                Filter.Controls.Add(CType(f(1), Control))
            Next
            Filter.Controls.Add(BtnSearch)
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
            TlsNew = New ToolStripButton(r.GetString("AppNewTls")) : TlsOpen = New ToolStripButton(r.GetString("AppOpenTls"))
            TlsDelete = New ToolStripButton(r.GetString("AppDeleteTls")) : TlsRefresh = New ToolStripButton(r.GetString("QueryTobProcessOrdersRefreshTls"))
            ToolStrip1.Items.AddRange({TlsNew, TlsOpen, TlsDelete, New ToolStripSeparator, TlsRefresh})
            ' Each pair holds a data column name and the resource key of its header. Naming each
            ' grid column after its data column lets the progress column be found by name below.
            For Each C In {({"OPN_ID", "QueryOrdersPlanningIdLbl"}), ({"OPN_NAME", "QueryOrdersPlanningNameLbl"}), ({"OPT_NAME", "QueryOrdersPlanningTypeLbl"}),
                           ({"OPN_DATE", "QueryTobPackingSlipDateLbl"}), ({"OPN_QTY_WAVES", "QueryOrdersPlanningWavesLbl"}), ({"OPN_QTY_ORDERS", "QueryOrdersPlanningOrdersLbl"}),
                           ({"OPN_QTY_HANDLING", "QueryOrdersPlanningHandlingLbl"}), ({"OPN_QTY_PACKING", "QueryOrdersPlanningPackingLbl"}), ({"OPN_PROGRESS", "QueryTobProcessOrdersProgressLbl"}),
                           ({"OPN_DESCRIPTION", "OrderPickingDescriptionLbl"})}
                DataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = C(0), .Name = C(0), .HeaderText = r.GetString(C(1)), .Width = 110})
            Next
            ' P0 shows a numeric fraction as a whole percentage, so 0.456 is displayed as about 46
            ' %.
            DataGridView1.Columns("OPN_PROGRESS").DefaultCellStyle.Format = "P0"
        End Using
        ' The filling grid is added first, so it docks last and takes whatever space the top bars
        ' and bottom panel leave.
        Controls.AddRange({DataGridView1, Filter, ToolStrip1, PnlButtons})
        Size = New Size(1000, 560)
    End Sub

    Private Sub QueryOrdersPlanningForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Types = ServiceOutbound.TobOrderPlanningTypeGetDropDownList()
        ' A blank item with Value 0 is put first, so it is selected by default and a type of 0 is
        ' sent when no type is picked.
        Types.Insert(0, New DropDownListItem With {.Value = 0, .Display = ""})
        CmbTypes.DisplayMember = "Display"
        CmbTypes.ValueMember = "Value"
        CmbTypes.DataSource = Types
        ' The first load runs only after the combo is bound, so SelectedValue is already the blank
        ' item's 0.
        Search()
    End Sub

    ''' <summary>Lists the plans whose name holds the text and, when one is chosen, of the type.</summary>
    Private Sub Search()
        Try
            ' Text that is blank or only whitespace is sent as Nothing, not as an empty string.
            Dim Name = If(TxtName.Text.Trim = "", Nothing, TxtName.Text.Trim)
            Dim Type = If(CmbTypes.SelectedValue Is Nothing, 0L, CLng(CmbTypes.SelectedValue))
            ' The rows are ordered by OPN_ID descending. They are converted to a DataTable so each
            ' bound item is a DataRowView, which Selected relies on.
            DataGridView1.DataSource = TorreVo.CCLUtilidades.ToDataTable(ServiceOutbound.TobOrderPlanningGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Name, Type, 0, 0, "OPN_ID DESC"))
            Using r As New ResXResourceSet(My.Resources.langFile)
                ' The count comes from a separate service call that uses the same owner, depot,
                ' name and type filters.
                LblCount.Text = r.GetString("AppRowCountLbl") & ServiceOutbound.TobOrderPlanningGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Name, Type)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click, TlsRefresh.Click
        Search()
    End Sub

    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

    ''' <summary>The plan of the selected row, or Nothing.</summary>
    Private Function Selected() As DataRow
        If DataGridView1.CurrentRow Is Nothing Then Return Nothing
        ' The cast holds because the grid is bound to a DataTable.
        Return CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Private Sub ShowForm(f As Form)
        Try
            ' Using disposes the dialog once it closes. The list is reloaded after every dialog,
            ' whatever its result, so creations and edits show at once.
            Using f
                f.ShowDialog(Me)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        Search()
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        ShowForm(New CreateEditOrdersPlanningForm(ctx, Util.ActionForm.CREAR))
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click, DataGridView1.DoubleClick
        Dim Row = Selected()
        If Row Is Nothing Then Return
        ' A double-click on the grid also lands here. With no current row nothing opens. Edit mode
        ' gets both the row and its OPN_ID.
        ShowForm(New CreateEditOrdersPlanningForm(ctx, Util.ActionForm.EDITAR, Row, CLng(Row("OPN_ID"))))
    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Dim Row = Selected()
        If Row Is Nothing Then Return
        Using r As New ResXResourceSet(My.Resources.langFile)
            ' Any answer other than Yes leaves the method before the service is called.
            If MessageBox.Show(r.GetString("QueryOrdersPlanningMsgBoxConfirmDeleteAlert"), r.GetString("AppMsgBoxConfirmTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        End Using
        Try
            ServiceOutbound.TobOrderPlanningDelete(CLng(Row("OPN_ID")), ctx.UserName)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' The list is reloaded even when the delete failed, after the error has been shown.
        Search()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

End Class
