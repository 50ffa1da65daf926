' Lets a user link task types to one owner and depot pair, set a task quantity for each, and save
' that configuration. On load, a background worker creates the backing list; the grid is then
' bound and, in Edit mode, filled from the DAO for that owner and depot. Link and Unlink call the
' DAO straight away and keep the backing list and a lookup table of task type ids in step with the
' grid, while Save writes back the quantities edited in the grid. The backing list is only created
' in the worker, so LoadData and the Link and Unlink handlers depend on it having run first.
Imports TorreVo.CCLUtilidades
Imports FensaLia
Imports PrivaTo

Public Class CreateEditTmtTaskTypesConfigForm

    Private ctx As SecurityContext
    ''' <summary>
    ''' One MaintenanceContext is shared by both DAOs, and it is the context that BtnLink_Click and
    ''' Save later call SaveChanges on.
    ''' </summary>
    Private Context As MaintenanceContext

    ReadOnly TmtTaskTypesDao As TmtTaskTypesDao
    ReadOnly TmtTaskTypesConfigDao As TmtTaskTypesConfigDao

    Private ReadOnly Action As Util.ActionForm
    ''' <summary>
    ''' Receives the record returned by the DAO's Update calls in BtnLink_Click and Save; LoadData
    ''' sets its TTC_ID.
    ''' </summary>
    Private oTaskTypesConfig As TMT_TASKTYPES_CONFIG
    ''' <summary>
    ''' Create mode gets an empty instance, while Edit mode gets the caller's row, which LoadData
    ''' reads for the id and the owner and depot labels. Any other Action value leaves it Nothing.
    ''' </summary>
    Private o As VMT_TASKTYPES_CONFIG_VO1

    ''' <summary>
    ''' Scope every DAO query and every new configuration row built in this form.
    ''' </summary>
    Private OwnerId, DepotId As Long

    ''' <summary>
    ''' Backing list for the grid; each refresh binds a fresh ToArray copy of it rather than the
    ''' list itself.
    ''' </summary>
    Private lVo1TaskTypesConfig As List(Of VMT_TASKTYPES_CONFIG_VO1)
    Dim FlatLoad As Boolean

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Keyed by task type id so BtnLink_Click can skip types already shown; Hashtable.Add throws if
    ''' the same id is added twice.
    ''' </summary>
    Private hTaskTypes As New Hashtable

    Public Sub New(ByRef _ctx As SecurityContext,
                   Action As Util.ActionForm,
                   Optional OwnerId As Long = 0,
                   Optional DepotId As Long = 0,
                   Optional _o As VMT_TASKTYPES_CONFIG_VO1 = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        Me.Action = Action
        SetResources()
        Context = New MaintenanceContext

        ' Both DAOs get the same context, so their tracked changes are saved together.
        Me.TmtTaskTypesConfigDao = New TmtTaskTypesConfigDao(Context)
        Me.TmtTaskTypesDao = New TmtTaskTypesDao(Context)

        Me.oTaskTypesConfig = New TMT_TASKTYPES_CONFIG

        Me.OwnerId = OwnerId
        Me.DepotId = DepotId

        ' Edit mode needs a non-null _o, because LoadData dereferences it without checking.
        Select Case Action
            Case Util.ActionForm.Create
                Me.o = New VMT_TASKTYPES_CONFIG_VO1
            Case Util.ActionForm.Edit
                Me.o = _o
        End Select

    End Sub

    ''' <summary>
    ''' Hides every column, then passes only TTT_NAME and TTC_TASKS_QTY to
    ''' Util.ApplyCustomStyleDColumn with localized headers. It is called again after each
    ''' DataSource change, because rebinding can rebuild the column set.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each o As DataGridViewColumn In DataGridView1.Columns
            o.Visible = False
        Next

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_NAME", appLangDtSource.GetString("TlyTaskTypeNameLbl"), 150, 1, True, Nothing, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_TASKS_QTY", appLangDtSource.GetString("TlyTaskTypesQtyLbl"), 80, 2, False, Color.Goldenrod, False, False)
        End Using

    End Sub

#Region "BAckground"
    'INICION GESTION BACKGROUND

    Public Sub StartWorker1()
        ' Ignores repeated starts while a run is still in progress.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Hilo secundario

        Try
            ' Creates the list that LoadData and the Link and Unlink handlers add to and remove
            ' from.
            lVo1TaskTypesConfig = New List(Of VMT_TASKTYPES_CONFIG_VO1)

        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binds an empty list first so the grid has its columns styled even in Create mode,
            ' where nothing is loaded.
            Me.DataGridView1.DataSource = New List(Of VMT_TASKTYPES_CONFIG_VO1)
            Me.ApplyCustomStyleDG1()
            If Me.Action = Util.ActionForm.Edit Then LoadData()
        Catch ex As Exception
            Throw
        Finally
            ' Runs even when loading throws, so the cursor is always restored.
            Me.FlatLoad = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the owner and depot names from the edited row, then fills the grid, list and lookup
    ''' table from the owner and depot configuration before refreshing the Unlink button and the row
    ''' count.
    ''' </summary>
    Private Sub LoadData()

        oTaskTypesConfig.TTC_ID = o.TTC_ID
        Me.LblOwnerValue.Text = o.OWN_NAME
        Me.LblDepotValue.Text = o.DPT_NAME

        Dim lVo1 = Me.TmtTaskTypesConfigDao.GetTaskTypesByOwnerAndDepot(OwnerId, DepotId)
        Me.DataGridView1.DataSource = lVo1.ToArray
        Me.ApplyCustomStyleDG1()
        For Each Vo1 In lVo1
            Me.hTaskTypes.Add(Vo1.TTC_TASKTYPE_ID, Vo1)
            Me.lVo1TaskTypesConfig.Add(Vo1)
        Next
        Me.TaskTypesBtns()
        Me.CountRows()
    End Sub

    Private Sub SetResources()

        Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Name = appLangDtSource.GetString("TmtTaskTypesConfigNameFrm")

            Me.BtnSave.Text = appLangDtSource.GetString("AppSaveBtn")
            Me.BtnClose.Text = appLangDtSource.GetString("AppCloseBtn")

            Me.GrpContexData.Text = appLangDtSource.GetString("TmtTaskTypesConfigGrp")
            Me.LblOwner.Text = appLangDtSource.GetString("TmtOwnerNameLbl")
            Me.LblDepot.Text = appLangDtSource.GetString("TmtDepotNameLbl")

            Me.GrpTaskTypes.Text = appLangDtSource.GetString("TmtTaskTypesGrp")
            Me.BtnLink.Text = appLangDtSource.GetString("AppLinkBtn")
            Me.BtnUnlink.Text = appLangDtSource.GetString("AppUnlinkBtn")

            Me.LblPathMenu.Text = appLangDtSource.GetString("TmtTaskTypeConfigPathMenuLbl")


        End Using
    End Sub

    ''' <summary>
    ''' Chooses the window and header title by mode; a mode other than Create or Edit leaves both
    ''' untouched.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)

                Select Case Action

                    Case Util.ActionForm.Create
                        Me.Text = appLangDtSource.GetString("TmtTaskTypesConfigTitleCreateLbl")
                        Me.LblTitle.Text = appLangDtSource.GetString("TmtTaskTypesConfigTitleCreateLbl")

                    Case Util.ActionForm.Edit
                        Me.Text = appLangDtSource.GetString("TmtTaskTypesConfigTitleEditLbl")
                        Me.LblTitle.Text = appLangDtSource.GetString("TmtTaskTypesConfigTitleEditLbl")

                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unlink is only enabled while the grid has rows to select.
    ''' </summary>
    Private Sub TaskTypesBtns()
        If Me.DataGridView1.Rows.Count > 0 Then
            BtnUnlink.Enabled = True
        Else
            BtnUnlink.Enabled = False
        End If

    End Sub

    Private Sub CountRows()
        Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Appends the grid's RowCount to the localized label text.
            Me.TlsDgvCount.Text = appLangDtSource.GetString("AppRowCountLbl") + CStr(Me.DataGridView1.RowCount)
        End Using

    End Sub

    Private Sub BtnLink_Click(sender As Object, e As EventArgs) Handles BtnLink.Click
        Try
            Dim frm = New FindMultiTmtTaskTypesOwnerDepotForm(ctx, Me.OwnerId, Me.DepotId)
            ' Loops over what the multi-select dialog's ShowDialog returns. Each type not already
            ' in hTaskTypes either reuses an existing configuration row for this owner, depot and
            ' type, or gets a new id and is created.
            For Each TaskTyp As TMT_TASK_TYPES In frm.ShowDialog

                If Not Me.hTaskTypes.Contains(TaskTyp.TTT_ID) Then
                    Dim needinsert = False
                    Dim ID As Long = 0
                    Dim _Tconfig As TMT_TASKTYPES_CONFIG = Me.TmtTaskTypesConfigDao.GetByTaskTypeId(Me.OwnerId, Me.DepotId, TaskTyp.TTT_ID)
                    ' No row yet: a new id is taken and the row is created and saved below.
                    ' Otherwise the existing id is kept and the row is updated and marked
                    ' undeleted. For example, a type previously unlinked is found here and revived
                    ' instead of duplicated.
                    If _Tconfig Is Nothing Then
                        needinsert = True
                        ID = Me.TmtTaskTypesConfigDao.GetUID
                    Else
                        ID = _Tconfig.TTC_ID
                    End If

                    Dim Tconfig As New TMT_TASKTYPES_CONFIG

                    Tconfig.TTC_ID = ID
                    Tconfig.TTC_DEPOT_ID = Me.DepotId
                    Tconfig.TTC_OWNER_ID = Me.OwnerId
                    Tconfig.TTC_TASKTYPE_ID = TaskTyp.TTT_ID
                    Tconfig.TTC_TASKS_QTY = 0
                    Tconfig.TTC_DELETED = "N"

                    Dim vo1 As New VMT_TASKTYPES_CONFIG_VO1
                    vo1.TTC_ID = Tconfig.TTC_ID
                    vo1.TTC_OWNER_ID = Tconfig.TTC_OWNER_ID
                    vo1.TTC_DEPOT_ID = Tconfig.TTC_DEPOT_ID
                    vo1.TTC_TASKTYPE_ID = Tconfig.TTC_TASKTYPE_ID
                    vo1.TTT_NAME = TaskTyp.TTT_NAME
                    vo1.TTC_DELETED = Tconfig.TTC_DELETED
                    vo1.TTC_TASKS_QTY = Tconfig.TTC_TASKS_QTY
                    vo1.TTT_STATE = TaskTyp.TTT_STATE

                    If needinsert Then
                        Me.TmtTaskTypesConfigDao.Create(Tconfig, Me.ctx.UserName)
                        Me.Context.SaveChanges()
                    Else
                        Me.oTaskTypesConfig = Me.TmtTaskTypesConfigDao.Update(Tconfig.TTC_ID, Me.ctx.UserName)
                        oTaskTypesConfig.TTC_DELETED = "N"
                    End If
                    ' Items are added to the list and lookup table whatever the dialog result, but
                    ' the grid is only rebound when the dialog returns OK.
                    Me.lVo1TaskTypesConfig.Add(vo1)
                    Me.hTaskTypes.Add(vo1.TTC_TASKTYPE_ID, vo1)


                End If
            Next

            If frm.DialogResult = DialogResult.OK Then
                Me.DataGridView1.DataSource = lVo1TaskTypesConfig.ToArray
                Me.ApplyCustomStyleDG1()
                Me.TaskTypesBtns()
                Me.CountRows()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub BtnUnlink_Click(sender As Object, e As EventArgs) Handles BtnUnlink.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            ' Only the first selected row is unlinked. Its bound item is the same object held in
            ' the list, so List.Remove finds it by reference.
            Dim Vo1 = CType(DataGridView1.SelectedRows(0).DataBoundItem, VMT_TASKTYPES_CONFIG_VO1)
            hTaskTypes.Remove(Vo1.TTC_TASKTYPE_ID)
            Me.TmtTaskTypesConfigDao.Unlink(Vo1.TTC_ID, Me.ctx.UserName)
            lVo1TaskTypesConfig.Remove(Vo1)
            Me.DataGridView1.DataSource = lVo1TaskTypesConfig.ToArray
            Me.ApplyCustomStyleDG1()
            Me.TaskTypesBtns()
            Me.CountRows()
        End If



    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the worker before setting the titles, so the titles appear at once while data binding
    ''' happens later in RunWorkerCompleted.
    ''' </summary>
    Private Sub CreateEditTmtTaskTypesConfigForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sends each grid row's TTC_ID and TTC_TASKS_QTY to the DAO, then calls SaveChanges once after
    ''' the loop. Any failure is rethrown to BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Try
            For Each oRow As DataGridViewRow In DataGridView1.Rows
                Me.oTaskTypesConfig = Me.TmtTaskTypesConfigDao.Update(oRow.Cells("TTC_ID").Value, Me.ctx.UserName)
                Me.TmtTaskTypesConfigDao.Update(oRow.Cells("TTC_ID").Value, Me.ctx.UserName, oRow.Cells("TTC_TASKS_QTY").Value)
            Next
            Me.Context.SaveChanges()


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fails on an empty grid or on any row whose quantity is zero. The message collects one line
    ''' per problem row; for example, with rows A at 3 and B at 0, only B is listed and False is
    ''' returned.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim result = True
        Dim Msg = ""
        Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)

            If Me.DataGridView1.RowCount = 0 Then
                Msg = Msg + appLangDtSource.GetString("TmtTaskTypesConfigTaskTypesAlert") + vbLf
                result = False
            Else

                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.Cells("TTC_TASKS_QTY").Value = 0 Then
                        Msg = Msg + appLangDtSource.GetString("TmtTaskTypesConfigQtyAlert") & " " & row.Cells("TTT_NAME").Value & vbLf
                        result = False
                    End If
                Next

            End If

            If Not result Then MessageBox.Show(Msg, appLangDtSource.GetString("TmtTaskTypesConfigMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        End Using

        Return result

    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Not ValidateForm() Then Exit Sub
            Using appLangDtSource As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The confirmation wording depends on whether the form was opened to create or to
                ' edit.
                Dim msgBoxText As String = CStr(IIf(Action = Util.ActionForm.Create, appLangDtSource.GetString("TmtTaskTypesConfigMsgBoxConfirm1Alert"), appLangDtSource.GetString("TmtTaskTypesConfigMsgBoxConfirm2Alert")))
                If MessageBox.Show(msgBoxText, appLangDtSource.GetString("TmtTaskTypesConfigMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Save()

                    Select Case Action
                        Case Util.ActionForm.Create
                            MessageBox.Show(appLangDtSource.GetString("TmtTaskTypesConfigCreatedAlert"), appLangDtSource.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.Edit
                            MessageBox.Show(appLangDtSource.GetString("TmtTaskTypesConfigEditedAlert"), appLangDtSource.GetString("TmtTaskTypesUsersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' The form only closes with OK after a confirmed, successful save; errors go
                    ' to ShowError and leave the form open.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
            Exit Sub
        End Try

    End Sub



End Class
