''' <summary>
''' Assigns one user to the selected tasks: it lists the users who work the task type (with their
''' pending and total tasks) and, on save, gives each selected task (its TSK_ID cell) to the chosen user.
''' </summary>
Public Class AssingTaskForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The context is only read for UserName, which is recorded on each task update.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Task only supplies the owner and depot for the user list; the tasks actually reassigned are
    ''' those in Rows.
    ''' </summary>
    Private Task As TMT_TASKS
    Private TaskTypeCode As String
    ''' <summary>
    ''' Each selected row must carry a TSK_ID cell that CLng can convert.
    ''' </summary>
    Private Rows As DataGridViewSelectedRowCollection
    Friend WithEvents LstUsers As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents BtnSave As New Button With {.Dock = DockStyle.Right, .Width = 90}
    Friend WithEvents BtnClose As New Button With {.Dock = DockStyle.Right, .Width = 90}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Task As TMT_TASKS, TaskTypeCode As String, Rows As DataGridViewSelectedRowCollection)
        ctx = _ctx
        Me.Task = Task
        Me.TaskTypeCode = TaskTypeCode
        Me.Rows = Rows
        Dim PnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32, .Padding = New Padding(4)}
        ' Both buttons dock Right, so BtnClose, docked first, sits at the far right with BtnSave
        ' to its left.
        PnlButtons.Controls.AddRange({BtnSave, BtnClose})
        ' The bottom panel comes after LstUsers in the collection, so it is docked first and the
        ' Fill list takes only the space above it.
        Controls.AddRange({LstUsers, PnlButtons})
        Size = New Size(360, 320)
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MinimizeBox = False : MaximizeBox = False
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("TmtAssingUserLbl")
            BtnSave.Text = r.GetString("AppSaveBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
        End Using
    End Sub

    Private Sub AssingTaskForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LstUsers.DisplayMember = "Text"
            For Each User In ServiceOutbound.VscUsersTaskVo1GetList(Task.TSK_OWNER_ID, Task.TSK_DEPOT_ID, TaskTypeCode)
                ' Each entry shows name, pending count and bracketed total, e.g. "Ana 3 [10]". Id
                ' is kept on the anonymous item and read late-bound in BtnSave_Click.
                LstUsers.Items.Add(New With {Key .Text = User.USR_NAME & " " & User.QTY_TASKS & " [" & User.TOTAL_QTY_TASKS & "]", Key .Id = User.USR_ID})
            Next
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on a user saves the same way as the button.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click, LstUsers.DoubleClick
        If LstUsers.SelectedItem Is Nothing Then Exit Sub
        Try
            For Each Row As DataGridViewRow In Rows
                ' The rows are updated one by one. If one throws, the rows already updated stay
                ' updated and the dialog stays open.
                ServiceOutbound.TmtTasksUpdateUser(CLng(Row.Cells("TSK_ID").Value), LstUsers.SelectedItem.Id, ctx.UserName)
            Next
            ' When the form is shown with ShowDialog, setting DialogResult closes it.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
