' Shows a dialog that lists the groups a user belongs to or manages, lets them tick some of them
' and returns the ticked groups to the caller. On load a BackgroundWorker fetches the full list
' through TscGroupDao. When it completes, the result is bound to the grid and the grid is restyled
' with a checkbox column. The Search button queries again, filtered by name, on the UI thread. The
' shadowing ShowDialog returns the list that the Accept or Cancel handler fills.
Imports FensaLia
Imports System.Data.Entity
Imports PrivaTo.TSC_GROUPS
Public Class SeleccionarGruposForm
    Private Context As ContextMaintenance
    Private User As TSC_USERS
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    Private TscGroupDao As TscGroupDao
    Private GrpAdmin As String

    Private value As List(Of TSC_GROUPS)

    Public Sub New(ByVal User As TSC_USERS, ByRef _ctx As SecurityContext, ByVal GrpAdmin As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Context = New ContextMaintenance
        ' The DAO shares the form's own ContextMaintenance, so every query from this dialog goes
        ' through that one context.
        Me.TscGroupDao = New TscGroupDao(Me.Context)
        Me.User = User
        Me.ctx = _ctx
        Me.GrpAdmin = GrpAdmin
        SetResources()
    End Sub

    Private Sub SeleccionarGruposForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'SE DISPARA EL PROCESO DEL WORKER PARA HACER LA CONSULTA
        StartWorker1()

        ' Accept stays disabled until the grid reports a selected row.
        BtnAccept.Enabled = False
    End Sub

#Region "Worker"
    Dim WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker
    Private Grupos As List(Of TSC_GROUPS)


    Public Sub StartWorker1()
        ' If a load is already running, the call does nothing, so a second query never overlaps
        ' the first.
        If (BackgroundWorker1.IsBusy) Then
        Else
            ' Search is disabled while the worker runs and is enabled again in RunWorkerCompleted,
            ' even when the load fails.
            BtnSearch.Enabled = False
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs off the UI thread. On error Grupos keeps its previous value (Nothing on first
        ' load), the grid shows no rows and the error is reported when the worker completes.
        Try
            'Obtener los grupos a los que pertenece o es responsable el Usuario
            Grupos = (Me.TscGroupDao.GetListWo(User.USR_ID, GrpAdmin, Nothing))
        Catch ex As Exception
            Debug.WriteLine("Error, " + ex.Message)
            ' Rethrowing is what puts the exception into e.Error for the completion handler.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' This handler runs on the UI thread, so it can touch the controls that DoWork must not touch.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        BtnSearch.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show("Error, " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        DataGridView1.DataSource = Grupos
        ApplyCustomStyleDataGridView()
    End Sub


#End Region

    Private Sub SetResources()
        Using langFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = langFile.GetString("TmtSelectGroupFrm")
            LblTitle.Text = langFile.GetString("TmtGroupFindLbl")
            BtnSearch.Text = langFile.GetString("AppSearchBtn")
            BtnAccept.Text = langFile.GetString("AppAcceptBtn")
            BtnCancel.Text = langFile.GetString("AppCancelBtn")
            LblName.Text = langFile.GetString("TmtGroupsNameLbl")
            LblPathMenu.Text = langFile.GetString("TmtGroupFindPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' This shadows ShowDialog rather than overriding it, so a call through a Form reference gets
    ''' the base method and no list. If the window is closed without Accept or Cancel, value is
    ''' Nothing.
    ''' </summary>
    Public Shadows Function ShowDialog() As List(Of TSC_GROUPS)
        MyBase.ShowDialog()
        Return value
    End Function

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' This only ever enables Accept. It never disables it again when the selection is cleared.
        If (DataGridView1.SelectedRows.Count > 0) Then
            BtnAccept.Enabled = True
        End If
    End Sub

    Private Sub ApplyCustomStyleDataGridView()
        For Each dcol As DataGridViewColumn In DataGridView1.Columns
            dcol.Visible = False
        Next
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using langFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

            ' The checkbox column is unbound and is shown first. BtnAccept_Click finds it by the
            ' name "Chk".
            Dim chk As New DataGridViewCheckBoxColumn()
            DataGridView1.Columns.Add(chk)
            chk.HeaderText = langFile.GetString("TmtGroupsCheckLbl")
            chk.Name = "Chk"
            chk.Width = 40
            chk.DisplayIndex = 0

            Util.ApplyCustomStyleDColumn(DataGridView1, "GRP_NAME", langFile.GetString("TmtGroupsNameLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "GRP_DESCRIPTION", langFile.GetString("TmtGroupsDescriptionLbl"), 200, 2, True, Nothing)
        End Using

    End Sub

    Private Sub BtnAccept_Click(sender As Object, e As EventArgs) Handles BtnAccept.Click
        value = New List(Of TSC_GROUPS)
        'Obtener los grupos seleccionados
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' A cell that was never ticked holds Nothing, which does not compare equal to True, so
            ' that row is skipped.
            If (row.Cells("Chk").Value = True) Then
                ' The cast works because the grid is always bound to a List(Of TSC_GROUPS).
                Dim ug As TSC_GROUPS = DirectCast(row.DataBoundItem, TSC_GROUPS)
                value.Add(ug)
            End If
        Next
        ' If nothing is ticked, the dialog stays open and value is left as an empty list.
        If value.Count = 0 Then
            MessageBox.Show("No hay grupos seleccionados!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        ' Cancel returns an empty list, not Nothing, so the caller can iterate the result without
        ' a null check.
        value = New List(Of TSC_GROUPS)
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            'Obtener los grupos a los que pertenece o es responsable el Usuario
            DataGridView1.DataSource = (Me.TscGroupDao.GetListWo(User.USR_ID, GrpAdmin, TxtGName.Text.ToLower()))
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
