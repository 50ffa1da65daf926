' Lets an operator pick a user and link task types to that user within the current owner and
' depot, entering a weight from 0 to 100 for each link. The constructor builds one
' ContextMaintenance that both DAOs share. Load starts a BackgroundWorker whose DoWork only
' creates lUsers, and its completion binds an empty grid and, in edit mode, loads the user's
' existing links through LoadData. Linking and unlinking call the DAO immediately and keep lUsers
' (the grid's source) and hTaskTypes (a duplicate guard keyed by task type id) in step, rebinding
' the grid each time. Saving validates the form, writes each row's weight back through the DAO,
' runs UpdateWeighting and commits the shared context.
Imports System.Data.Entity
Imports FensaLia
Imports TorreVo
Imports System.ComponentModel

Public Class CreateEditTmtTaskTypesUsersForm_Mod
    ''' <summary>
    ''' Supplies the owner and depot ids and names used in every DAO query and label, and the user
    ''' name passed to Create, Update and Unlink.
    ''' </summary>
    Private ctx As SecurityContext
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' Single context shared by both DAOs and by the direct Find and Remove calls, so one
    ''' SaveChanges in Save commits everything tracked on it.
    ''' </summary>
    Dim Context As ContextMaintenance
    Private TmtTaskTypesDao As TmtTaskTypesDao
    Private TmtTaskTypesUsersDao As TmtTaskTypesUsersDao
    Public Action As Util.ActionForm
    ''' <summary>
    ''' In edit mode this is filled from the selected row; LoadData reads only TTU_USER_ID from it.
    ''' </summary>
    Public o As VMT_TASKTYPES_USERS_VO3
    ''' <summary>
    ''' Holds the last entity returned by TmtTaskTypesUsersDao.Update; Save reads its owner, depot
    ''' and user ids after the loop.
    ''' </summary>
    Public oTaskTypesUsers As TMT_TASKTYPES_USERS

    ''' <summary>
    ''' The user whose links are edited; BtnLink_Click dereferences it, so linking is only enabled
    ''' once a user label is filled.
    ''' </summary>
    Dim oUser As TSC_USERS
    ''' <summary>
    ''' Backing list for the grid; the grid is bound to ToArray copies of it, so every change here
    ''' needs a rebind to show.
    ''' </summary>
    Dim lUsers As List(Of VMT_TASKTYPES_USERS_VO1)
    Dim Selected As Short

    ''' <summary>
    ''' Row is read only for EDITAR; in CREAR it may stay Nothing.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, ByVal Action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        Me.Action = Action
        Call SetResources()

        Selected = 0

        ' Both DAOs get this same context so their changes and SaveChanges calls share one unit of
        ' work.
        Context = New ContextMaintenance()
        Me.TmtTaskTypesUsersDao = New TmtTaskTypesUsersDao(Context)
        Me.TmtTaskTypesDao = New TmtTaskTypesDao(Context)
        oTaskTypesUsers = New TMT_TASKTYPES_USERS()

        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_TASKTYPES_USERS_VO3()
            Case Util.ActionForm.EDITAR
                o = New VMT_TASKTYPES_USERS_VO3()
                ' The row must carry all nine columns read below, or Item throws for the missing
                ' name.
                o.TTU_USER_ID = _Row.Item("TTU_USER_ID")
                o.TTU_OWNER_ID = _Row.Item("TTU_OWNER_ID")
                o.TTU_DEPOT_ID = _Row.Item("TTU_DEPOT_ID")
                o.USR_NAME = _Row.Item("USR_NAME")
                o.DPT_NAME = _Row.Item("DPT_NAME")
                o.OWN_NAME = _Row.Item("OWN_NAME")
                o.TOTAL_TASKTYPE_ID = _Row.Item("TOTAL_TASKTYPE_ID")
                o.TOTAL_WEIGHT = _Row.Item("TOTAL_WEIGHT")
                o.TOTAL_WEIGHTING = _Row.Item("TOTAL_WEIGHTING")
        End Select
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Every column is hidden first so only the three handled below can show; this runs after
        ' each rebind because a new DataSource regenerates the columns.
        For Each dc As DataGridViewColumn In DataGridView1.Columns
            dc.Visible = False
        Next
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_NAME", rm.GetString("TlyTaskTypeNameLbl"), 150, 1, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "TTU_WEIGHT", rm.GetString("TlyTaskTypesUserWeightLbl"), 50, 2, False, Color.Goldenrod)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_STATE", rm.GetString("TlyTaskTypesStateLbl"), 60, 3, True, Nothing)
        End Using
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Maps task type id to its grid item; Hashtable.Add throws on a repeated key, which is why
    ''' BtnLink_Click checks Contains first.
    ''' </summary>
    Dim hTaskTypes As New Hashtable()

    ''' <summary>
    ''' A second call while the worker is running is ignored instead of letting RunWorkerAsync
    ''' throw.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Only creates lUsers, which LoadData and BtnLink_Click then add to.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            lUsers = New List(Of VMT_TASKTYPES_USERS_VO1)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork, so it can touch controls, and lUsers already exists when
    ''' LoadData fills it.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Binding an empty typed list gives the grid its columns before styling, even in
            ' create mode.
            DataGridView1.DataSource = New List(Of VMT_TASKTYPES_USERS_VO1)()
            Call ApplyCustomStyleDG1()

            If Action = Util.ActionForm.EDITAR Then
                Call LoadData()
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LoadData()
        ' Find returns Nothing for an unknown id, and the next line would then throw into the
        ' caller's empty Catch.
        Me.oUser = Context.TSC_USERS.Find(o.TTU_USER_ID)
        Me.LblUserValue.Text = oUser.USR_NAME
        Me.LblUserDescriptionValue.Text = oUser.USR_DESCRIPTION

        ' Links for the current owner, depot and edited user; the grid and lUsers receive the same
        ' objects, so later removals by reference match.
        Dim lData = Me.TmtTaskTypesUsersDao.GetTaskTypesByUserId(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, o.TTU_USER_ID, 0)
        DataGridView1.DataSource = lData.ToArray()
        Call ApplyCustomStyleDG1()

        For Each vo In lData
            hTaskTypes.Add(vo.TTU_TASKTYPE_ID, vo)
            lUsers.Add(vo)
        Next

        ' Mode 0 hides both user buttons, so the user cannot be changed while editing.
        Call ShowCharBtns(0)
        Call TaskTypesBtns()
        Call CountRows()
    End Sub

    Private Sub SetResources()
        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rm.GetString("TmtTaskTypesUserFrm")
            Me.BtnSave.Text = rm.GetString("AppSaveBtn")
            Me.BtnClose.Text = rm.GetString("AppCloseBtn")

            Me.GrpContexData.Text = rm.GetString("TmtTaskTypesUserContexDataGrp")
            Me.LblOwner.Text = rm.GetString("TmtOwnerNameLbl")
            Me.LblDepot.Text = rm.GetString("TmtDepotNameLbl")

            Me.GrpUserSelected.Text = rm.GetString("TmtTaskTypesUserSelectedGrp")
            Me.LblUser.Text = rm.GetString("TscUserNameLbl")
            Me.LblUserDescription.Text = rm.GetString("TscUsersDescriptionLbl")

            Me.GrpTaskTypes.Text = rm.GetString("TmtTaskTypesGrp")
            Me.BtnLink.Text = rm.GetString("AppLinkBtn")
            Me.BtnUnlink.Text = rm.GetString("AppUnlinkBtn")

            Me.LblPathMenu.Text = rm.GetString("TmtTaskTypesUsersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Each grid row's TTU_ID is fetched through Update and given the weight shown in its cell.
    ''' </summary>
    Private Sub Save()
        For Each row As DataGridViewRow In DataGridView1.Rows
            oTaskTypesUsers = TmtTaskTypesUsersDao.Update(row.Cells("TTU_ID").Value, ctx.UserName)
            oTaskTypesUsers.TTU_WEIGHT = row.Cells("TTU_WEIGHT").Value
        Next

        ' Weights are committed first; the second SaveChanges commits whatever UpdateWeighting
        ' changes on the shared context.
        Context.SaveChanges()
        ' Uses the ids of the last row's entity; every row belongs to the one selected user, and
        ' ValidateForm rejects an empty grid, so the loop has run at least once.
        TmtTaskTypesUsersDao.UpdateWeighting(oTaskTypesUsers.TTU_OWNER_ID, oTaskTypesUsers.TTU_DEPOT_ID, oTaskTypesUsers.TTU_USER_ID)
        Context.SaveChanges()
    End Sub

    ''' <summary>
    ''' Gathers every problem into one message instead of stopping at the first, and returns False
    ''' if any was found.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim valid As Boolean = True
        Dim message As String = ""

        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            If LblUserValue.Text = "" Then
                message &= rm.GetString("TmtTaskTypesUsersUserAlert") & vbLf
                valid = False
            End If

            ' An empty grid skips the weight loop, so one missing-links message is shown instead
            ' of per-row ones.
            If DataGridView1.RowCount = 0 Then
                message &= rm.GetString("TmtTaskTypesUsersTaskTypesAlert") & vbLf
                valid = False
            Else
                For Each row As DataGridViewRow In DataGridView1.Rows
                    ' This is a late-bound comparison. A Nothing value or the 0 set by
                    ' CellEndEdit also counts as zero.
                    If row.Cells("TTU_WEIGHT").Value = 0 Then
                        message &= rm.GetString("TmtTaskTypesUsersWeightAlert") & row.Cells("TTT_NAME").Value & vbLf
                        valid = False
                    End If
                Next
            End If

            If valid = False Then
                MessageBox.Show(message, rm.GetString("TmtTaskTypesUsersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return valid
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateForm() Then
                Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                    ' IIf evaluates both GetString calls before choosing; only the wording depends
                    ' on Action.
                    Dim message As String = IIf(Action = Util.ActionForm.CREAR, rm.GetString("TmtTaskTypesUsersMsgBoxConfirm1Alert"), rm.GetString("TmtTaskTypesUsersMsgBoxConfirm2Alert"))

                    If MessageBox.Show(message, rm.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Save()

                        Select Case Action
                            Case Util.ActionForm.CREAR
                                MessageBox.Show(rm.GetString("TmtTaskTypesUsersCreatedAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Case Util.ActionForm.EDITAR
                                MessageBox.Show(rm.GetString("TmtTaskTypesUsersEditedAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Select
                        ' The caller can test DialogResult OK to know a save took place.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 0 hides both user buttons, 1 shows only the pick button, 2 shows only the clear button; any
    ''' other value hides both.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Int64)
        Try
            BtnUser.Visible = False
            BtnUserSupr.Visible = False

            Select Case ActionShow
                Case 1
                    BtnUser.Visible = True
                Case 2
                    BtnUserSupr.Visible = True
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Linking needs a chosen user and unlinking needs at least one row; both are re-checked after
    ''' every change.
    ''' </summary>
    Private Sub TaskTypesBtns()
        If Not LblUserValue.Text.Trim() = "" Then
            BtnLink.Enabled = True
        Else
            BtnLink.Enabled = False
        End If

        If DataGridView1.Rows.Count > 0 Then
            BtnUnlink.Enabled = True
        Else
            BtnUnlink.Enabled = False
        End If
    End Sub

    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Call TaskTypesBtns()

            Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rm.GetString("TmtTaskTypesTitleCreateLbl")
                        LblTitle.Text = rm.GetString("TmtTaskTypesTitleCreateLbl")

                    Case Util.ActionForm.EDITAR
                        Me.Text = rm.GetString("TmtTaskTypesTitleEditLbl")
                        LblTitle.Text = rm.GetString("TmtTaskTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The finder's ShowDialog returns the chosen user; both a non-Nothing user and an OK result
    ''' are required to accept it.
    ''' </summary>
    Private Sub BtnUser_Click(sender As Object, e As EventArgs) Handles BtnUser.Click
        Try
            Dim frm As FindTscUserTaskTypesOtherForm

            frm = New FindTscUserTaskTypesOtherForm(ctx)

            Me.oUser = frm.ShowDialog()
            If Me.oUser IsNot Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                Me.LblUserValue.Text = Me.oUser.USR_NAME
                Me.LblUserDescriptionValue.Text = Me.oUser.USR_DESCRIPTION

                ' Once a user is set, only the clear button is offered, so the user changes only
                ' through CleanForm.
                Call ShowCharBtns(2)
            Else
                Call ShowCharBtns(1)
            End If

            Call TaskTypesBtns()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every listed link from the context and empties the grid and both collections, so a
    ''' different user can start from nothing.
    ''' </summary>
    Private Sub CleanForm()
        oUser = Nothing
        LblUserValue.Text = ""
        LblUserDescriptionValue.Text = ""
        Call ShowCharBtns(1)
        ' Remove only marks the entity on the shared context; it reaches the database only on the
        ' next SaveChanges.
        For Each row As DataGridViewRow In DataGridView1.Rows
            Dim ttu = Context.TMT_TASKTYPES_USERS.Find(row.Cells("TTU_ID").Value)
            Context.TMT_TASKTYPES_USERS.Remove(ttu)
        Next

        hTaskTypes.Clear()
        lUsers.Clear()
        DataGridView1.DataSource = New List(Of VMT_TASKTYPES_USERS_VO1)()

        Call TaskTypesBtns()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when links would be discarded; an empty grid is cleared at once.
    ''' </summary>
    Private Sub BtnUserSupr_Click(sender As Object, e As EventArgs) Handles BtnUserSupr.Click
        If DataGridView1.RowCount > 0 Then
            Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(rm.GetString("TmtTaskTypesUsersMsgBoxChangeUserAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Call CleanForm()
                End If
            End Using
        Else
            Call CleanForm()
        End If
    End Sub

    Private Sub CreateEditTmtTaskTypesUsersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The worker's completion runs after Load returns, so LoadValuesForms always runs
            ' before LoadData.
            Call StartWorker1()

            Call LoadValuesForms()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CountRows()
        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using
    End Sub

    ''' <summary>
    ''' The picker's ShowDialog returns the selected task types; each one not already in the grid is
    ''' linked to oUser.
    ''' </summary>
    Private Sub BtnLink_Click(sender As Object, e As EventArgs) Handles BtnLink.Click
        Try

            Dim frm As New FindMultiTmtTaskTypesOthersForm(ctx, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, oUser.USR_ID)
            For Each vo As TMT_TASK_TYPES In frm.ShowDialog()
                ' Skips task types already shown, so picking type 5 when it is listed adds nothing
                ' for it.
                If Not hTaskTypes.Contains(vo.TTT_ID) Then
                    Dim found As Boolean = False
                    Dim TmtTaskTypesUsers As TMT_TASKTYPES_USERS
                    Dim ttu_id As Long = 0

                    ' A link row may already exist for this user and type; it is reused by id
                    ' instead of creating a second one.
                    TmtTaskTypesUsers = Me.TmtTaskTypesUsersDao.GetByUserAndTaskType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, oUser.USR_ID, vo.TTT_ID)
                    If TmtTaskTypesUsers Is Nothing Then
                        found = True
                        ttu_id = Me.TmtTaskTypesUsersDao.GetUID()
                    Else
                        ttu_id = TmtTaskTypesUsers.TTU_ID
                    End If

                    Dim p As New TMT_TASKTYPES_USERS()
                    p.TTU_ID = ttu_id
                    p.TTU_DEPOT_ID = ctx.Depot.DPT_ID
                    p.TTU_OWNER_ID = ctx.Owner.OWN_ID
                    p.TTU_USER_ID = oUser.USR_ID
                    p.TTU_TASKTYPE_ID = vo.TTT_ID
                    ' New links start at weight 0, which ValidateForm rejects, so a weight must be
                    ' entered before saving.
                    p.TTU_WEIGHT = 0
                    p.TTU_WEIGHTING = 1
                    p.TTU_DELETED = "N"
                    ' INTERFAZ
                    Dim vmtt As New VMT_TASKTYPES_USERS_VO1()

                    vmtt.TTU_ID = p.TTU_ID
                    vmtt.TTU_OWNER_ID = p.TTU_OWNER_ID
                    vmtt.TTU_DEPOT_ID = p.TTU_DEPOT_ID
                    vmtt.TTU_USER_ID = p.TTU_USER_ID
                    vmtt.TTU_TASKTYPE_ID = p.TTU_TASKTYPE_ID
                    vmtt.TTT_NAME = vo.TTT_NAME
                    vmtt.TTU_DELETED = p.TTU_DELETED
                    vmtt.TTU_WEIGHT = p.TTU_WEIGHT
                    vmtt.TTU_WEIGHTING = p.TTU_WEIGHTING
                    vmtt.TTT_STATE = vo.TTT_STATE

                    ' The grid item and the hash entry are added together so the duplicate guard
                    ' and the grid stay in step.
                    lUsers.Add(vmtt)
                    hTaskTypes.Add(vmtt.TTU_TASKTYPE_ID, vmtt)

                    ' found is True when no link row existed: it gets a GetUID id and is created;
                    ' otherwise the existing row is fetched and its TTU_DELETED is set back to
                    ' "N".
                    If found Then
                        TmtTaskTypesUsersDao.Create(p, ctx.UserName)
                    Else
                        oTaskTypesUsers = TmtTaskTypesUsersDao.Update(p.TTU_ID, ctx.UserName)
                        oTaskTypesUsers.TTU_DELETED = "N"
                    End If
                End If
            Next

            ' The grid is rebound only when the picker closed with OK.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                DataGridView1.DataSource = lUsers.ToArray()
                Call ApplyCustomStyleDG1()
                Call TaskTypesBtns()
                Call CountRows()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the first selected row only; TTU_DELETED is left to Unlink, and the row leaves both
    ''' collections.
    ''' </summary>
    Private Sub BtnUnlink_Click(sender As Object, e As EventArgs) Handles BtnUnlink.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The bound item is the same object held in lUsers, since the grid is bound to
            ' lUsers.ToArray(), so Remove below finds it.
            Dim vmtt As VMT_TASKTYPES_USERS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            hTaskTypes.Remove(vmtt.TTU_TASKTYPE_ID)
            TmtTaskTypesUsersDao.Unlink(vmtt.TTU_ID, ctx.UserName)
            lUsers.Remove(vmtt)
            DataGridView1.DataSource = lUsers.ToArray()
            Call ApplyCustomStyleDG1()
            Call TaskTypesBtns()
        End If
    End Sub

    ''' <summary>
    ''' Committing on every change pushes the edited value into the cell right away instead of
    ''' waiting for the cell to lose focus.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.IsCurrentCellDirty Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' A weight must be numeric and within 0 to 100 inclusive; "150" or text that
    ''' ValidateOnlyNumber rejects shows a message and resets the cell to 0.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim dc As DataGridViewCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            If Util.ValidateOnlyNumber(dc.EditedFormattedValue) Then
                If Long.Parse(dc.EditedFormattedValue) < 0 Or Long.Parse(dc.EditedFormattedValue) > 100 Then
                    MessageBox.Show(rm.GetString("TmtTaskTypesUsersWeightNotValidAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxNotValidAlert"), MessageBoxButtons.OK)
                    ' The reset value 0 is still caught by ValidateForm, so an out-of-range entry
                    ' cannot be saved as-is.
                    DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0D
                End If
            Else
                MessageBox.Show(rm.GetString("TmtTaskTypesUsersWeightNotValidAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxNotValidAlert"), MessageBoxButtons.OK)
                DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0D
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog with a localized message.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Using rm As System.Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            MessageBox.Show(rm.GetString("TmtTaskTypesUsersDgvAlert"), rm.GetString("TmtTaskTypesUsersMsgBoxNotValidAlert"), MessageBoxButtons.OK)
            e.Cancel = False
        End Using
    End Sub
End Class
