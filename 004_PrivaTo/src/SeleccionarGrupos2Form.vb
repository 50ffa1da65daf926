''' <summary>
''' A modal dialog that loads the groups for one resource on a background thread, shows them in a
''' grid with a tick column, and returns the ticked groups. The constructor builds the DAO and the
''' localized labels. Load starts the worker, which fills Grupos, and its completion handler binds
''' the grid and styles it. Search binds the grid again with a name filter. Accept gathers the
''' ticked rows into value, and the ShowDialog overload returns that list to the caller.
''' </summary>
Public Class SeleccionarGrupos2Form
    Private Context As ContextMaintenance
    Private Resource As TSC_RESOURCES
    Private ctx As FensaLia.SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private TscGroupDao As TscGroupDao
    Private value As List(Of TSC_GROUPS)
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker()
    Private Grupos As List(Of TSC_GROUPS)

    ''' <summary>
    ''' Creates its own ContextMaintenance and a DAO on it. The resource's RSC_ID scopes every group
    ''' query on this form.
    ''' </summary>
    Public Sub New(ByVal Resource As TSC_RESOURCES, ByRef _ctx As FensaLia.SecurityContext)
        ' Este llamado es exigido por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Context = New ContextMaintenance()
        TscGroupDao = New TscGroupDao(Context)
        Me.Resource = Resource
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SeleccionarGruposForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        StartWorker1()
        ' Accept stays disabled until SelectionChanged sees a selected row.
        BtnAccept.Enabled = False

    End Sub
    Public Sub StartWorker1()
        ' Start the asynchronous operation.
        If BackgroundWorker1.IsBusy = True Then
            Return
        Else
            ' Search is disabled while loading so that a search cannot run while the worker is
            ' filling the grid's data.
            BtnSearch.Enabled = False
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object,
        ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Passing Nothing as the filter loads the full list for the resource. This runs off
            ' the UI thread, so it touches no controls.
            Grupos = TscGroupDao.GetListWo2(Resource.RSC_ID, Nothing)

        Catch ex As Exception
            Debug.WriteLine("Error, " & ex.Message)
            ' Rethrowing lets BackgroundWorker pass the exception to RunWorkerCompleted as
            ' e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        BtnSearch.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show("Error, " & e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        ' This runs even after an error, so the grid is bound to whatever Grupos holds, which is
        ' Nothing on a failed first load.
        DataGridView1.DataSource = Grupos
        ApplyCustomStyleDataGridView()
    End Sub

    Private Sub SetResources()
        Using resx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("TmtSelectGroupFrm")
            LblTitle.Text = resx.GetString("TmtGroupFindLbl")
            BtnSearch.Text = resx.GetString("AppSearchBtn")
            BtnAccept.Text = resx.GetString("AppAcceptBtn")
            BtnCancel.Text = resx.GetString("AppCancelBtn")
            LblName.Text = resx.GetString("TmtCitiesNameLbl")
            LblPathMenu.Text = resx.GetString("TmtGroupFindPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Returns a list with at least one group after Accept and an empty list after Cancel. If the
    ''' window is closed any other way, it returns whatever value last held, which is Nothing if
    ''' neither button ran.
    ''' </summary>
    Public Function ShowDialog() As List(Of TSC_GROUPS)
        MyBase.ShowDialog()
        Return value
    End Function

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            BtnAccept.Enabled = True
        End If
    End Sub
    Private Sub ApplyCustomStyleDataGridView()
        For Each column As DataGridViewColumn In DataGridView1.Columns
            ' Hides every generated column. Only the tick column and the two styled columns stay
            ' visible.
            column.Visible = False
        Next
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using resx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Dim DButton As New DataGridViewCheckBoxColumn
            DataGridView1.Columns.Add(DButton)
            DButton.HeaderText = resx.GetString("TmtGroupsCheckLbl")
            DButton.Name = "Chk"
            DButton.Width = 40
            ' DisplayIndex 0 puts the tick column first, before the name column at 1 and the
            ' description column at 2.
            DButton.DisplayIndex = 0

            Util.ApplyCustomStyleDColumn(DataGridView1, "GRP_NAME", resx.GetString("TmtGroupsNameLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "GRP_DESCRIPTION", resx.GetString("TmtGroupsDescriptionLbl"), 200, 2, True, Nothing)

        End Using
    End Sub

    Private Sub BtnAccept_Click(sender As Object, e As EventArgs) Handles BtnAccept.Click
        value = New List(Of TSC_GROUPS)
        Dim row As DataGridViewRow
        Dim Grupo As TSC_GROUPS

        For Each row In DataGridView1.Rows
            ' A cell that was never ticked holds Nothing, which compares as not True, so its row
            ' is skipped.
            If row.Cells("Chk").Value = True Then

                ' DataBoundItem is the TSC_GROUPS instance the row is bound to, because the grid's
                ' source is a List(Of TSC_GROUPS).
                Grupo = row.DataBoundItem
                value.Add(Grupo)
            End If
        Next

        ' With nothing ticked, the dialog stays open and only warns.
        If value.Count = 0 Then
            MessageBox.Show("No hay grupos seleccionados!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        value = New List(Of TSC_GROUPS)
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' Runs synchronously on the UI thread and filters by the lowercased name text. It rebinds
        ' the grid but leaves Grupos unchanged.
        DataGridView1.DataSource = TscGroupDao.GetListWo2(Resource.RSC_ID, TxtGName.Text.ToLower)
    End Sub
End Class
