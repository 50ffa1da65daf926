' A search dialog for units of measure. On load, it fetches state types on a background worker,
' fills the state combo box and binds an empty, styled grid. The user then filters units by
' description, type and state. Create and Edit open a second dialog, and an OK result re-runs the
' search and sets a flag. The ShowDialog overload returns that flag to the caller. Search stays
' disabled from Load until the worker's completion handler re-enables it.
Imports CCL.Log
Public Class FindTinUomsForm

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Starts False in the constructor and becomes True only after a child create or edit dialog
    ''' returns OK.
    ''' </summary>
    Private Result As Boolean
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread in DoWork and read in RunWorkerCompleted, which runs after
    ''' DoWork has finished.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        Me.InitializeComponent()
        Me.ctx = _ctx

        SetResources()
        Me.Result = False
    End Sub

    Private Sub SetResources()
        Using resSet As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resSet.GetString("TinUomsNameFrm")
            LblTitle.Text = resSet.GetString("TinUomsFindLbl")
            BtnCreate.Text = resSet.GetString("AppCreateBtn")
            BtnEdit.Text = resSet.GetString("AppEditBtn")
            BtnSearch.Text = resSet.GetString("AppSearchBtn")
            BtnSelect.Text = resSet.GetString("AppSelectBtn")
            BtnClose.Text = resSet.GetString("AppCloseBtn")
            LblDepot.Text = resSet.GetString("TmtDepotNameLbl")
            LblDescription.Text = resSet.GetString("TinUomsNameLbl")
            LblState.Text = resSet.GetString("TinUomsStateLbl")
            LblPathMenu.Text = resSet.GetString("TinUomsFindPathMenuLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Hides every bound column first, so the grid is left with the four columns configured by
        ' property name below.
        For Each columnSet As DataGridViewColumn In DataGridView1.Columns
            columnSet.Visible = False
        Next

        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using resSet As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_CODE", resSet.GetString("TinUomsCodeLbl"), 90, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", resSet.GetString("TinUomsDescriptionLbl"), 200, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOT_NAME", resSet.GetString("TmtUomsTypeLbl"), 100, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_STATE", resSet.GetString("TinUomsStateLbl"), 80, 4, True, Nothing)
        End Using
    End Sub

    Sub StartWorker1()
        ' A second call while the load is still running does nothing, because RunWorkerAsync would
        ' throw on a busy worker.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch

            ' The rethrown exception reaches RunWorkerCompleted through e.Error instead of
            ' crashing the worker thread.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On failure the message is shown and the combo box and grid stay unbound, but the
            ' Finally block still re-enables Search and restores the cursor.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Return
            End If

            Me.CmbState.DataSource = StateTypes.ToArray
            Me.CmbState.DisplayMember = "DESCRIPTION"
            Me.CmbState.ValueMember = "CODE"
            Me.CmbState.SelectedIndex = 0

            ' Binding an empty typed list creates the columns, so they can be styled before any
            ' search has run.
            Me.DataGridView1.DataSource = New List(Of VIN_UOMS_VO1)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            Throw
        Finally
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadValuesForm()
        LblDepotValue.Text = Me.ctx.Depot.DPT_NAME
    End Sub

    Private Sub Search()
        Dim lTiu_ID As Long = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.BtnSearch.Enabled = False

            ' A selected value of "0" means no type filter and leaves lTiu_ID at 0. Any other
            ' value, for example "7", is converted to 7.
            If Me.CmbUomTypes.SelectedValue <> "0" Then
                lTiu_ID = Me.CmbUomTypes.SelectedValue
            End If

            ' Restricts results to the owner in the security context and passes the last three
            ' filter arguments as fixed values.
            Me.DataGridView1.DataSource = ServiceMaintenance.TinUomsGetByFilter(Me.ctx.Owner.OWN_ID, TxtDescription.Text, lTiu_ID, Me.CmbState.SelectedValue, 0, 0, Nothing)

            Using resSet As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' The label is the localized prefix followed by the row count, so 12 results give
                ' that prefix followed by "12".
                TlsDgvCount.Text = resSet.GetString("AppRowCountLbl") & Me.DataGridView1.RowCount
            End Using
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        Try
            ' The list is refreshed only when the dialog returns OK. Any exception is shown to the
            ' user instead of propagating.
            Using form As New CreateEditTinUomsForm(ctx, Util.ActionForm.CREAR, Nothing)
                If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.Result = True
                    Search()
                End If
            End Using
        Catch ex As Exception
            Debug.WriteLine("" & ex.Message)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' Nothing happens without a selection. Otherwise the first selected row's bound object is
        ' passed to the edit dialog.
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim ent As VIN_UOMS_VO1 = CType(DataGridView1.SelectedRows(0).DataBoundItem, VIN_UOMS_VO1)
            Using form As New CreateEditTinUomsForm(ctx, Util.ActionForm.EDITAR, ent)
                If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.Result = True
                    Search()
                End If
            End Using
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    ''' <summary>
    ''' Runs the form modally, then reports whether any create or edit was confirmed while it was
    ''' open.
    ''' </summary>
    Public Overloads Function ShowDialog() As Boolean
        MyBase.ShowDialog()
        Return Result
    End Function

    Private Sub FindTlyInputAreasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ' The depot name is read synchronously from the security context while the state types
            ' load on the worker.
            StartWorker1()
            LoadValuesForm()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
