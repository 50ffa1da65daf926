' Provides a search dialog for the supply areas of the depot held in the security context. On load
' it disables searching and starts a background worker that fetches the depot's sections and the
' state types. When the worker finishes, it fills the two combo boxes, binds an empty grid and
' re-enables searching. Search sends the depot, the chosen section, the typed name and the chosen
' state to the maintenance service, rebinds the grid and shows the row count. Create and edit open
' a modal editor and, when it returns OK, rerun the search and set the flag that the overloaded
' ShowDialog returns.
Imports System.ComponentModel
Imports System.Resources
Imports FensaLia


Public Class FindTlySupplyAreasForm

    Dim ctx As SecurityContext
    ''' <summary>
    ''' Starts False and turns True once any create or edit dialog returns OK, so the caller can
    ''' tell whether data may have changed.
    ''' </summary>
    Dim Result As Boolean
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance


#Region "Initialize components"
    ''' <summary>
    ''' SetResources must come after InitializeComponent, because it writes to controls that only
    ''' exist once the designer code has run.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
        Result = False
    End Sub
#End Region

#Region "Form methods"
#Region "Set Resources"
    Private Sub SetResources()
        Using resFile As New ResXResourceSet(My.Resources.langFile)
            Me.Text = resFile.GetString("TlySupplyAreasNameFrm")
            LblTitle.Text = resFile.GetString("TlySupplyAreasFindLbl")

            BtnCreate.Text = resFile.GetString("AppCreateBtn")
            BtnEdit.Text = resFile.GetString("AppEditBtn")
            BtnSearch.Text = resFile.GetString("AppSearchBtn")
            BtnSelect.Text = resFile.GetString("AppSelectBtn")
            BtnClose.Text = resFile.GetString("AppCloseBtn")

            LblDepot.Text = resFile.GetString("TmtDepotNameLbl")
            LblName.Text = resFile.GetString("TlySupplyAreasNameLbl")
            LblSection.Text = resFile.GetString("TlySectionsNameLbl")
            LblState.Text = resFile.GetString("TlyInputAreasStateLbl")

            LblPathMenu.Text = resFile.GetString("TlySupplyAreasFindPathMenuLbl")
        End Using

    End Sub
#End Region

#Region "Set Grid style"
    ''' <summary>
    ''' Hides every column and then passes only the three named columns, with their resource
    ''' headers, widths and positions, to the utility. It must run again after each DataSource
    ''' assignment, since the grid's columns follow the bound data.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        'columns configuration
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next

        DataGridView1.ReadOnly = True

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using resFile As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RPA_NAME", resFile.GetString("TlySupplyAreasNameLbl"), 180, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "SEC_DESCRIPTION", resFile.GetString("TlySectionsNameLbl"), 180, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "RPA_STATE", resFile.GetString("TlySupplyAreasStateLbl"), 80, 3, True, Nothing)
        End Using

    End Sub
#End Region
#End Region

#Region "Background methods"

    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second start is ignored
        ' instead.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'code for the task to be done on background
        Try
            ' This runs on the worker thread, so the results are kept in fields and bound to
            ' controls only in RunWorkerCompleted, which runs on the UI thread.
            Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            ' The rethrown exception is caught by the BackgroundWorker and handed to
            ' RunWorkerCompleted as e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'code for actions to run after background worker ends
        Try
            ' On a load error the combos stay unbound, but Finally still re-enables searching and
            ' restores the cursor.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Exit Sub
            End If
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' Index 0 needs at least one section in the list, so it is only set when one exists.
            If Sections.Count > 0 Then CmbSection.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            'Cargar en el datagrid vacío
            DataGridView1.DataSource = New List(Of VLY_SUPPLY_AREAS_VO1)
            'configuration individual columns
            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = System.Windows.Forms.Cursors.Default
            TxtName.Focus()
        End Try

    End Sub
#End Region

#Region "Private methods"
    'Load initial values
    Private Sub LoadValuesForm()
        LblDepotValue.Text = ctx.Depot.DPT_NAME
    End Sub

    Private Sub Search()
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' Through the ValueMember settings, the combo values passed here are the selected
            ' SEC_ID and state CODE.
            DataGridView1.DataSource = ServiceMaintenance.TlySupplyAreasGetByFilter(ctx.Depot.DPT_ID, CmbSection.SelectedValue, _
                                                                                    TxtName.Text, CmbState.SelectedValue, 0, 0, Nothing)
            ApplyCustomStyleDG1()
            Using resfile As New ResXResourceSet(My.Resources.langFile)
                ' The count is appended directly to the resource text, so 12 rows show as that
                ' label followed by 12.
                TlsDgvCount.Text = resfile.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Runs even when the service throws, so the button and cursor recover while the
            ' exception propagates to the click handler.
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

#End Region

#Region "Public methods"

    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        Try
            ' No existing record is passed when creating.
            Dim Dlg As New CreateEditTlySupplyAreasForm(ctx, Util.ActionForm.CREAR, Nothing)
            If Dlg.ShowDialog = DialogResult.OK Then
                Result = True
                Search()
            End If
        Catch ex As Exception
            Debug.WriteLine("" & ex.Message)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        'Genera aquí el evento click del botón editar ..
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim row As DataGridViewRow = DataGridView1.SelectedRows(0)
            ' DataBoundItem is the result object from the bound list. If no row is selected, the
            ' click does nothing.
            Dim Depot As VLY_SUPPLY_AREAS_VO1 = row.DataBoundItem
            Dim dlg As New CreateEditTlySupplyAreasForm(ctx, Util.ActionForm.EDITAR, Depot)
            If dlg.ShowDialog = DialogResult.OK Then
                Result = True
                Search()
            End If
        End If
    End Sub


    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub


    ''' <summary>
    ''' Shadows the base ShowDialog so that callers get the change flag instead of the dialog
    ''' result.
    ''' </summary>
    Overloads Function ShowDialog() As Boolean
        MyBase.ShowDialog()
        Return Result
    End Function

#End Region

    Private Sub FindTmtInputAreasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Cursor = System.Windows.Forms.Cursors.WaitCursor


            ' The worker runs asynchronously, so LoadValuesForm runs right away. Searching stays
            ' disabled until RunWorkerCompleted re-enables it.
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
