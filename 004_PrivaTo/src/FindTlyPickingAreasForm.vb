' Runs a search dialog for picking areas in the current depot. On load it shows the depot name and
' starts a background worker that fetches sections and state types from the maintenance service.
' When the worker finishes, the section and state combo boxes are filled, the grid is bound to an
' empty list and styled, and Search is re-enabled. Search filters by depot, selected section,
' typed name and selected state. Create and Edit open the create/edit dialog, and after OK they
' set Result and rerun the search; the shadowed ShowDialog returns Result to the caller.
Imports FensaLia
Public Class FindTlyPickingAreasForm

#Region "Fields"
    Private ctx As SecurityContext
    ''' <summary>
    ''' Starts False and becomes True only after a create or edit dialog returns OK.
    ''' </summary>
    Private Result As Boolean
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
#End Region

#Region "Constructors"
    ''' <summary>
    ''' ctx.Depot must be set, because LoadValuesForm, the worker and Search all read it.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
        Result = False
    End Sub
#End Region

#Region "Methods"
    Private Sub SetResources()
        Using o As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = o.GetString("TlyPickingAreasNameFrm")
            Me.LblTitle.Text = o.GetString("TlyPickingAreasFindLbl")
            Me.BtnCreate.Text = o.GetString("AppCreateBtn")
            Me.BtnEdit.Text = o.GetString("AppEditBtn")
            Me.BtnSearch.Text = o.GetString("AppSearchBtn")
            Me.BtnSelect.Text = o.GetString("AppSelectBtn")
            Me.BtnClose.Text = o.GetString("AppCloseBtn")
            Me.LblDepot.Text = o.GetString("TmtDepotNameLbl")
            Me.LblName.Text = o.GetString("TlyPickingAreasNameLbl")
            Me.LblSection.Text = o.GetString("TlySectionsNameLbl")
            Me.LblState.Text = o.GetString("TlyPickingAreasStateLbl")
            Me.LblPathMenu.Text = o.GetString("TlyPickingtAreasFindPathMenuLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        Dim _Color As Color

        ' Every column is hidden first, so only the columns handled by the Util calls below can
        ' change that.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "PKA_NAME", rm.GetString("TlyPickingAreasNameLbl"), 160, 1, True, _Color)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "SEC_DESCRIPTION", rm.GetString("TlySectionsNameLbl"), 160, 2, True, _Color)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "PKA_SECOND_ROUND", rm.GetString("TlyPickingAreasSecondRoundLbl"), 60, 3, True, _Color)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "DPT_NAME", rm.GetString("TmtDepotNameLbl"), 160, 4, True, _Color)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "PKA_STATE", rm.GetString("TlyPickingAreasStateLbl"), 60, 5, True, _Color)
        End Using
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' A second call while the worker runs returns silently, because RunWorkerAsync on a busy
    ''' worker throws InvalidOperationException.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Return
        End If

        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so it only stores results in fields; controls are filled in
    ''' RunWorkerCompleted. An exception thrown here is caught by the BackgroundWorker and passed on
    ''' as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(
    ByVal sender As System.Object,
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundWorker1.DoWork

        Try
            Me.Sections = Me.ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            Me.StateTypes = Me.ServiceMaintenance.TlyStateTypes
        Catch
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' After an error Sections or StateTypes may be Nothing, so the method returns before
            ' binding; Finally still re-enables Search and restores the cursor.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Return
            End If
            Me.CmbSection.DataSource = Me.Sections.ToArray
            Me.CmbSection.DisplayMember = "SEC_DESCRIPTION"
            Me.CmbSection.ValueMember = "SEC_ID"
            ' Index 0 is set only for a non-empty list, since SelectedIndex = 0 on an empty list
            ' throws ArgumentOutOfRangeException.
            If Me.Sections.Count > 0 Then
                Me.CmbSection.SelectedIndex = 0
            End If

            Me.CmbState.DataSource = Me.StateTypes.ToArray
            Me.CmbState.DisplayMember = "DESCRIPTION"
            Me.CmbState.ValueMember = "CODE"
            If Me.StateTypes.Count > 0 Then
                Me.CmbState.SelectedIndex = 0
            End If

            ' Binding an empty typed list creates the grid columns, so ApplyCustomStyleDG1 can
            ' style them before any search has run.
            Me.DataGridView1.DataSource = New List(Of VLY_PICKING_AREAS_VO1)

            ApplyCustomStyleDG1()


        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            Me.TxtName.Focus()
        End Try
    End Sub


    Private Sub LoadValuesForm()

        Me.LblDepotValue.Text = Me.ctx.Depot.DPT_NAME

    End Sub


    Private Sub Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' SelectedValue passes the SEC_ID and CODE of the selected combo items, as set by
            ' ValueMember.
            Me.DataGridView1.DataSource = Me.ServiceMaintenance.TlyPickingAreasGetByFilter(Me.ctx.Depot.DPT_ID, _
                                                                                               CmbSection.SelectedValue,
                                                                                               Me.TxtName.Text, _
                                                                                               Nothing, _
                                                                                               Me.CmbState.SelectedValue, _
                                                                                               Nothing, _
                                                                                               Nothing, Nothing)

            Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' The row-count label is appended directly, so 12 rows give the resource text
                ' immediately followed by 12.
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & Me.DataGridView1.RowCount
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Runs even when the query throws, so the cursor and button recover before the
            ' exception is rethrown to the caller.
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
#End Region

#Region "Events"
    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        Try
            ' Failures in the dialog or in the following search are shown in a message box rather
            ' than rethrown.
            Dim CreateTlyPickingAreaForm As New CreateEditTlyPickingAreasForm(Me.ctx, Util.ActionForm.CREAR, Nothing)
            If (CreateTlyPickingAreaForm.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Result = True
                Search()
            End If
        Catch ex As Exception
            Debug.WriteLine("" + ex.Message)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' Does nothing without a selection; only the first selected row's bound item is passed to
        ' the edit dialog.
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim TlyPickingArea As VLY_PICKING_AREAS_VO1 = CType(Me.DataGridView1.SelectedRows(0).DataBoundItem, VLY_PICKING_AREAS_VO1)
            Dim EditTlyPickingAreaForm As New CreateEditTlyPickingAreasForm(Me.ctx, Util.ActionForm.EDITAR, TlyPickingArea)
            If EditTlyPickingAreaForm.ShowDialog() = DialogResult.OK Then
                Result = True
                Search()
            End If
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub
    ''' <summary>
    ''' Shadows rather than overrides, so only a call through a FindTlyPickingAreasForm reference
    ''' returns this Boolean; a call through a Form reference returns the base DialogResult.
    ''' </summary>
    Public Shadows Function ShowDialog() As Boolean
        MyBase.ShowDialog()
        Return Result
    End Function
    Private Sub FindTmtPickingAreasForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Search stays disabled with a wait cursor until RunWorkerCompleted has filled the
            ' combo boxes that Search reads.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
            LoadValuesForm()

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
#End Region

End Class
