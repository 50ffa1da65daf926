' Shows a modal dialog that lists users not yet linked to a given owner, so the caller can pick
' users by ticking a checkbox column. On load, a background worker fetches the list through
' TscUserDao. When it finishes, the list is bound to the grid and only the check, name and
' description columns are laid out. The search button re-queries on the UI thread with the typed
' name. The overloaded ShowDialog returns the list built by Accept, an empty list after Cancel, or
' Nothing if the window is closed another way.
Imports System.ComponentModel
Imports FensaLia

Public Class SeleccionarPropietariosForm

    Private Context As ContextMaintenance
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private TscUserDao As TscUserDao

    Private Owner As TMT_OWNERS
    Public Sub New(Owner As TMT_OWNERS, ByRef _ctx As SecurityContext)
        InitializeComponent()
        Me.Owner = Owner
        ctx = _ctx
        Context = New ContextMaintenance()
        TscUserDao = New TscUserDao(Context)
        SetResources()
    End Sub

    Private Sub SeleccionarPropietariosForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartWorker1()
        ' Accept stays disabled until the grid reports a selected row; SelectionChanged enables it
        ' and nothing disables it again.
        BtnAccept.Enabled = False
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' A start request while the worker is still running is ignored, which avoids the exception
        ' RunWorkerAsync raises on a busy worker.
        If BackgroundWorker1.IsBusy Then

        Else
            BtnSearch.Enabled = False
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Written on the worker thread in DoWork and read only in RunWorkerCompleted, after DoWork has
    ''' ended.
    ''' </summary>
    Dim users As List(Of TSC_USERS)
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            users = TscUserDao.GetListWoOwner(Owner.OWN_ID, Nothing)

        Catch ex As Exception
            Debug.WriteLine("Error, " & ex.Message)
            ' Rethrowing hands the exception to RunWorkerCompleted through e.Error instead of
            ' losing it on the worker thread.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        BtnSearch.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' After an error, users keeps its previous contents (Nothing on the first load) and is
        ' still bound.
        DataGridView1.DataSource = users
        ApplyCustomStyleDataGridView()
    End Sub


    Private Sub SetResources()
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = res.GetString("TmtSelectUserFrm")
            'Defining labels
            LblTitle.Text = res.GetString("TmtUserFindLbl")
            BtnSearch.Text = res.GetString("AppSearchBtn")
            BtnAccept.Text = res.GetString("AppAcceptBtn")
            BtnCancel.Text = res.GetString("AppCancelBtn")
            LblName.Text = res.GetString("TmtUsersNameLbl")
            LblPathMenu.Text = res.GetString("TmtUsersFindPathMenuLbl")
        End Using
    End Sub
    Dim value As List(Of TSC_USERS)
    ''' <summary>
    ''' Blocks until the form closes, then returns whatever Accept or Cancel stored in value.
    ''' </summary>
    Public Overloads Function ShowDialog() As List(Of TSC_USERS)
        MyBase.ShowDialog()
        Return value
    End Function

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnAccept.Enabled = True
        End If
    End Sub
    Private Sub ApplyCustomStyleDataGridView()
        ' Every bound column is hidden first, so columns that are not styled below never show.
        For Each dc As DataGridViewColumn In DataGridView1.Columns
            dc.Visible = False
        Next

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            Dim chkColumn As New DataGridViewCheckBoxColumn
            With chkColumn
                DataGridView1.Columns.Add(chkColumn)
                .HeaderText = res.GetString("TmtUsersCheckLbl")
                .Name = "Chk"
                .Width = 40
                .DisplayIndex = 0
            End With
            Util.ApplyCustomStyleDColumn(DataGridView1,
                        "USR_NAME",
                        res.GetString("TmtUsersNameLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1,
                        "USR_DESCRIPTION",
                        res.GetString("TmtUsersDescriptionLbl"), 200, 2, True, Nothing)
        End Using

    End Sub

    Private Sub BtnAccept_Click(sender As Object, e As EventArgs) Handles BtnAccept.Click
        value = New List(Of TSC_USERS)
        For Each dgr As DataGridViewRow In DataGridView1.Rows
            ' Rows whose check cell was never ticked are skipped along with unticked ones.
            If dgr.Cells("Chk").Value = True Then
                Dim Usr As TSC_USERS = dgr.DataBoundItem
                value.Add(Usr)
            End If
        Next
        ' An empty selection leaves the dialog open with a warning, so the caller never receives
        ' an empty list from Accept.
        If value.Count = 0 Then
            MessageBox.Show("No hay grupos seleccionados!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Unlike the initial load, this query runs on the UI thread and rebinds without
            ' calling ApplyCustomStyleDataGridView.
            Me.DataGridView1.DataSource = TscUserDao.GetListWoOwner(Owner.OWN_ID, Me.TxtPName.Text)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        ' Cancel returns an empty list rather than Nothing, so callers can iterate the result
        ' without a null check.
        value = New List(Of TSC_USERS)
        Me.Close()
    End Sub
End Class
