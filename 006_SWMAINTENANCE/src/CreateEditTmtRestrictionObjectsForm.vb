' A dialog that creates or edits one restriction object record through IService. Load sets the
' title and starts a background worker that fetches the state, task type and table name lists.
' When the worker finishes, the lists are bound to the three combo boxes, and in Edit mode the
' record's values are copied in. Save then validates the fields, checks for a duplicate name
' within the chosen task type, asks for confirmation, and sends oObject to the service's create or
' update call before closing with DialogResult.OK.
Imports SW_MTCE_OBJECTS
Imports FensaLia
Imports PrivaTo

Public Class CreateEditTmtRestrictionObjectsForm
    Dim ctx As SecurityContext
    Dim Context As MaintenanceContext
    Dim Service As IService = New Service()
    Dim Action As ActionForm
    ''' <summary>
    ''' Record handed to the service. Its RSO_ID is set only by LoadData, so in Create it keeps the
    ''' value a new TMT_RESTRICTION_OBJECTS starts with. Save fills in the other fields.
    ''' </summary>
    Dim oObject As TMT_RESTRICTION_OBJECTS
    ''' <summary>
    ''' Source of the Edit values and of the task type state and name that StateInactive checks. For
    ''' an action other than Create or Edit it stays Nothing.
    ''' </summary>
    Dim o As VMT_RESTRICTION_OBJECTS_VO2
    Dim FlatLoad As Boolean

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes to the labels
    ''' and buttons it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As ActionForm,
                   Optional _o As VMT_RESTRICTION_OBJECTS_VO2 = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        Call SetResources()
        Context = New MaintenanceContext()
        oObject = New TMT_RESTRICTION_OBJECTS()

        ' In Create mode a blank view object is used, so the duplicate check in ValidateForm
        ' compares against its default RSO_ID.
        Select Case Action
            Case ActionForm.Create
                o = New VMT_RESTRICTION_OBJECTS_VO2()
            Case ActionForm.Edit
                o = _o
        End Select
    End Sub


    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
    Private StateTypes As List(Of ComboItemDto)
    Private TaskTypes As List(Of TMT_TASK_TYPES)
    Private TableNames As List(Of ComboItemTextDto)

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a second call
    ''' during a load is skipped rather than queued.
    ''' </summary>
    Public Sub StartWorker1()
        ' Start the asynchronous operation.
        If BackgroundWorker1.IsBusy Then
        Else
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it only fills fields and touches no controls. A failure
    ''' leaves the lists after the failing call unset; its error reaches RunWorkerCompleted as
    ''' e.Error, which shows it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = Service.TlyStateTypes()
            TaskTypes = Service.TmtTaskTypesGetByCList()
            TableNames = Service.TmtTableNamesGetByCList()


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the combo boxes are bound here rather than in DoWork.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' Any DoWork failure leaves TableNames unset, because it is assigned last, so this
            ' line throws and control passes to the catch. An empty list also throws at
            ' SelectedIndex = 0.
            CmbName.DataSource = TableNames.ToArray()
            CmbName.DisplayMember = "Display"
            CmbName.ValueMember = "Value"
            CmbName.SelectedIndex = 0

            CmbTaskType.DataSource = TaskTypes.ToArray()
            CmbTaskType.DisplayMember = "TTT_NAME"
            CmbTaskType.ValueMember = "TTT_ID"
            CmbTaskType.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0
            ' LoadData must follow the binding: setting SelectedValue selects an item only when a
            ' matching value is already in the DataSource.
            If Action = ActionForm.Edit Then LoadData()

        Catch ex As Exception
            ' When the worker failed, its own error (e.Error) is shown instead of the follow-on
            ' exception raised by binding the missing lists.
            MessageBox.Show(If(e.Error, ex).Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            FlatLoad = True
            CmbName.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the edited record into the controls and keeps its RSO_ID in oObject, which Save and
    ''' the update call depend on.
    ''' </summary>
    Private Sub LoadData()
        oObject.RSO_ID = o.RSO_ID
        CmbName.SelectedValue = o.RSO_NAME
        TxtAlias.Text = o.RSO_ALIAS
        TxtDescription.Text = o.RSO_DESCRIPTION
        CmbState.SelectedValue = o.RSO_STATE
        CmbTaskType.SelectedValue = o.RSO_TASK_TYPE_ID
        StateInactive()
    End Sub

    Private Sub StateInactive()
        Try
            Dim stateValid As Boolean = True
            Dim msg = ""
            Using res = New Resources.ResXResourceSet(My.Resources.langFile)
                ' The task type state is compared with the enum member's name. A match adds the
                ' task type name to the message, for example "[name].", and only informs the user;
                ' editing is not blocked.
                If o.TTT_STATE = PrivaTo.Util.StateMaintenance.I.ToString Then
                    msg += res.GetString("TmtRestrictionObjectsStateInactiveAlert") + " [" + o.TTT_NAME + "]." + vbLf
                    stateValid = False
                End If
                If Not stateValid Then MessageBox.Show(msg, res.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetResources()
        Using res = New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Name = res.GetString("TmtRestrictionObjectsNameFrm")
            Me.BtnSave.Text = res.GetString("AppSaveBtn")
            Me.BtnClose.Text = res.GetString("AppCloseBtn")
            Me.LblName.Text = res.GetString("TmtRestrictionObjectsNameLbl")
            Me.LblAlias.Text = res.GetString("TmtRestrictionObjectsAliasLbl")
            Me.LblDescription.Text = res.GetString("TmtRestrictionObjectsDescriptionLbl")
            Me.LblTaskType.Text = res.GetString("TmtRestrictionObjectsTaskTypeLbl")
            Me.LblState.Text = res.GetString("TmtRestrictionObjectsStateLbl")
            Me.LblPathMenu.Text = res.GetString("TmtRestrictionObjectsPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' The title is set synchronously, while the lists arrive later through RunWorkerCompleted.
    ''' </summary>
    Private Sub CreateEditTmtRestrictionObjectsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Combo values are read through SelectedValue, so they hold the ValueMember fields: table name
    ''' Value, TTT_ID and state Value. Exceptions from the service reach BtnSave_Click, which then
    ''' skips the success message and the close.
    ''' </summary>
    Private Sub Save()
        Try
            oObject.RSO_NAME = CmbName.SelectedValue
            oObject.RSO_ALIAS = TxtAlias.Text
            oObject.RSO_DESCRIPTION = TxtDescription.Text
            oObject.RSO_TASK_TYPE_ID = CmbTaskType.SelectedValue
            oObject.RSO_STATE = CmbState.SelectedValue
            Select Case Action
                Case ActionForm.Create
                    Service.TmtRestrictionObjectsCreate(oObject, ctx.UserName)
                Case ActionForm.Edit
                    Service.TmtRestrictionObjectsUpdate(oObject, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs and adds its own line, so all problems appear together in one message box;
    ''' for example, an empty alias and a blank description give two lines.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim formValid As Boolean = True
        Dim msg = ""
        Using res = New Resources.ResXResourceSet(My.Resources.langFile)
            ' A name value of "0", a task type value of 0 and an empty state value are all treated
            ' as no selection.
            If CmbName.SelectedValue = "0" Then
                msg += res.GetString("TmtRestrictionObjectsNameAlert") + vbLf
                formValid = False
            End If
            If TxtAlias.Text = "" Then
                msg += res.GetString("TmtRestrictionObjectsAliasAlert") + vbLf
                formValid = False
            End If
            ' Only the description is trimmed, so an alias made of spaces passes.
            If TxtDescription.Text.Trim = "" Then
                msg += res.GetString("TmtRestrictionObjectsDescriptionAlert") + vbLf
                formValid = False
            End If
            If CmbTaskType.SelectedValue = 0 Then
                msg += res.GetString("TmtRestrictionObjectsTaskTypeAlert") + vbLf
                formValid = False
            End If
            If CmbState.SelectedValue = "" Then
                msg += res.GetString("TmtRestrictionObjectsStateAlert") + vbLf
                formValid = False
            End If

            ' The lookup is by the pair of task type and name, so the same name under a different
            ' task type is not a duplicate. It runs even when earlier checks have already failed.
            Dim tmt = Service.TmtRestrictionObjectsGetByName(CmbTaskType.SelectedValue, CmbName.SelectedValue)

            ' In Create any match is a duplicate. In Edit a match is rejected only when it is
            ' another record, so saving an unchanged name does not flag the record against itself.
            ' Renaming A to an existing B, or moving A to a task type that has an A, is rejected.
            If tmt IsNot Nothing Then
                'Name
                If Action = ActionForm.Create Then
                    msg += res.GetString("TmtRestrictionObjectsNameDuplicatedAlert") + vbLf
                    formValid = False
                ElseIf Action = ActionForm.Edit AndAlso tmt.RSO_ID <> o.RSO_ID Then
                    msg += res.GetString("TmtRestrictionObjectsNameDuplicatedAlert") + vbLf
                    formValid = False
                End If
            End If

            ' The message box appears only when at least one check failed, and the result is still
            ' returned to the caller.
            If Not formValid Then MessageBox.Show(msg, res.GetString("TmtRestrictionObjectsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Using
        Return formValid
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using ResxSet = New Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls, and only the text for the current action is
                ' used.
                Dim msg As String = IIf(Action = ActionForm.Create, ResxSet.GetString("TmtRestrictionObjectsMsgBoxConfirm1Alert"),
                              ResxSet.GetString("TmtRestrictionObjectsMsgBoxConfirm2Alert"))
                If MessageBox.Show(msg, ResxSet.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case ActionForm.Create
                            MessageBox.Show(ResxSet.GetString("TmtRestrictionObjectsCreatedAlert"), ResxSet.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert"), MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.Edit
                            MessageBox.Show(ResxSet.GetString("TmtRestrictionObjectsEditedAlert"), ResxSet.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert"), MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' DialogResult is set only after a successful Save, so the caller sees OK only
                    ' when the record was written.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Only the caption and the heading depend on the action. The field labels are set once in
    ''' SetResources.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using res = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.Create
                        Me.Text = res.GetString("TmtRestrictionObjectsTitleCreateLbl")
                        LblTitle.Text = res.GetString("TmtRestrictionObjectsTitleCreateLbl")
                    Case ActionForm.Edit
                        Me.Text = res.GetString("TmtRestrictionObjectsTitleEditLbl")
                        LblTitle.Text = res.GetString("TmtRestrictionObjectsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing this way leaves DialogResult at its default, so the caller does not see OK.
        Me.Close()
    End Sub
End Class
