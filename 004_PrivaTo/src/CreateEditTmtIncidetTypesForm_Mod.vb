' Runs a Windows Forms dialog that creates or edits an incident type for the owner and depot held
' in the security context. The constructor records the action and, when editing, copies the grid
' row into the view object o. Load starts a background worker that fetches state types and task
' types; its completion handler binds both combo boxes and, when editing, pushes o into the
' controls through LoadData. BtnSave_Click runs ValidateForm, asks for confirmation, then calls
' Save, which copies the controls into oIncidentType and calls create or update on the maintenance
' service.
Imports PrivaTo.Util
Imports System.ComponentModel

Public Class CreateEditTmtIncidetTypesForm_Mod
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Used by the worker thread in DoWork and by the UI thread in ValidateForm and Save.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private Action As ActionForm

    ''' <summary>
    ''' o holds the row values read by LoadData, StateInactive and the duplicate-name check;
    ''' oIncidentType is the entity sent to the service, and its TIT_ID is only set in LoadData.
    ''' </summary>
    Public o As VMT_INCIDENT_TYPES_VO1
    Public oIncidentType As TMT_INCIDENT_TYPES
    ''' <summary>
    ''' Only read in the constructor, and only in EDITAR mode.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Private WithEvents BackgroundWorker1 As New BackgroundWorker()
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private TaskTypes As List(Of TMT_TASK_TYPES_VL)

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As ActionForm, Optional Row As DataRow = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        Me.Action = Action
        SetResources()

        _Row = Row

        ' Created for both actions, so Save always has an entity to fill.
        oIncidentType = New TMT_INCIDENT_TYPES()

        Select Case Action
            Case ActionForm.CREAR
                o = New VMT_INCIDENT_TYPES_VO1()

            Case ActionForm.EDITAR
                o = New VMT_INCIDENT_TYPES_VO1()
                ' In EDITAR the Row argument is required and must contain every column read here;
                ' the DataRow indexer throws if a column name is absent.
                o.TIT_NAME = _Row("TIT_NAME")
                o.TIT_ID = _Row("TIT_ID")
                o.TIT_STATE = _Row("TIT_STATE")
                o.TIT_PRIORITY = _Row("TIT_PRIORITY")
                o.TIT_TASKTYPE_ID = _Row("TIT_TASKTYPE_ID")
                o.TTT_NAME = _Row("TTT_NAME")
                o.TTT_CODE = _Row("TTT_CODE")
                o.TTT_STATE = _Row("TTT_STATE")
                o.DPT_NAME = _Row("DPT_NAME")
                o.DPT_STATE = _Row("DPT_STATE")
                o.OWN_NAME = _Row("OWN_NAME")
                o.OWN_STATE = _Row("OWN_STATE")
        End Select
    End Sub

    Public Sub StartWorker1()
        ' Start Bacground Worker
        If Me.BackgroundWorker1.IsBusy Then
            ' A second call while a load is running is ignored, so one fetch fills the lists per
            ' run.
            Exit Sub
        End If
        ' Start the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it only fills the lists and touches no controls. Any load failure
    ''' is passed on to the completion handler.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
            TaskTypes = ServiceMaintenance.TmtTaskTypesGetByCList()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' A failure raised in DoWork arrives here as e.Error and is rethrown with the original
            ' as inner exception, before the lists are bound.
            If e.Error IsNot Nothing Then
                Throw New Exception(e.Error.Message, e.Error)
            End If

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' The first state is preselected, but no task type is, so ValidateForm makes the user
            ' pick one in create mode.
            CmbState.SelectedIndex = 0

            CmbTaskType.DataSource = TaskTypes.ToArray
            CmbTaskType.DisplayMember = "TTT_NAME"
            CmbTaskType.ValueMember = "TTT_ID"
            CmbTaskType.SelectedIndex = -1

            ' LoadData must run after binding, otherwise the SelectedValue assignments would have
            ' no items to match.
            If Action = ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Focus moves to the name box even when loading failed.
            TxtName.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        ' Agregamos a Vo
        oIncidentType.TIT_ID = o.TIT_ID
        TxtName.Text = o.TIT_NAME
        TxtPriority.Text = o.TIT_PRIORITY

        ' When the linked task type is inactive ("I") the task type combo stays empty, so the user
        ' must choose another before the form validates.
        If o.TTT_STATE <> StateMaintenance.I.ToString Then
            CmbTaskType.SelectedValue = o.TIT_TASKTYPE_ID
        End If
        CmbState.SelectedValue = o.TIT_STATE
        ' Warns about inactive related records after the controls are filled.
        StateInactive()
    End Sub
    ''' <summary>
    ''' Collects one line per inactive related record (task type, depot, owner); for example, an
    ''' inactive task type and an inactive owner give a two-line message. It only informs and does
    ''' not block editing.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim Valid As Boolean = True
            Dim msg As String = ""
            Using values As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                'Validamos
                If o.TTT_STATE = StateMaintenance.I.ToString Then
                    msg &= values.GetString("TmtTaskTypesStateInactiveAlert") & " [" & o.TTT_NAME & "]." & vbLf
                    Valid = False
                End If

                If o.DPT_STATE = StateMaintenance.I.ToString Then
                    msg &= values.GetString("TmtDepotsStateInactiveAlert") & " [" & o.DPT_NAME & "]." & vbLf
                    Valid = False
                End If

                If o.OWN_STATE = StateMaintenance.I.ToString Then
                    msg &= values.GetString("TmtOwnersStateInactiveAlert") & " [" & o.OWN_NAME & "]." & vbLf
                    Valid = False
                End If

                If Valid = False Then
                    MessageBox.Show(msg, values.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetResources()
        Using r As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            ' Sets the form's Name, not its caption; the caption is set later by LoadValuesForms
            ' according to the action.
            Me.Name = r.GetString("TmtIncidentTypesNameFrm")
            BtnSave.Text = r.GetString("AppSaveBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")

            LblOwner.Text = r.GetString("TmtOwnerNameLbl")
            LblDepot.Text = r.GetString("TmtDepotNameLbl")
            LblName.Text = r.GetString("TmtIncidentTypesNameLbl")
            LblPriority.Text = r.GetString("TmtIncidentTypesPriorityLbl")
            LblTaskType.Text = r.GetString("TmtTaskTypeNameLbl")
            LblState.Text = r.GetString("TmtIncidentTypesStateLbl")
            LblPathMenu.Text = r.GetString("TmtIncidentTypesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs on Load right after the worker starts, so these labels are filled while the lists are
    ''' still loading.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Using r As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Me.Text = r.GetString("TmtIncidentTypesTitleCreateLbl")
                        LblTitle.Text = r.GetString("TmtIncidentTypesTitleCreateLbl")

                    Case ActionForm.EDITAR
                        Me.Text = r.GetString("TmtIncidentTypesTitleEditLbl")
                        LblTitle.Text = r.GetString("TmtIncidentTypesTitleEditLbl")
                End Select
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try
            ' Owner and depot always come from the context, not from the edited row.
            oIncidentType.TIT_OWNER_ID = ctx.Owner.OWN_ID
            oIncidentType.TIT_DEPOT_ID = ctx.Depot.DPT_ID

            oIncidentType.TIT_NAME = TxtName.Text
            oIncidentType.TIT_PRIORITY = TxtPriority.Text
            ' Because of the ValueMember settings, these are the TTT_ID of the task type and the
            ' CODE of the state.
            oIncidentType.TIT_TASKTYPE_ID = CmbTaskType.SelectedValue
            oIncidentType.TIT_STATE = CmbState.SelectedValue

            ' Service failures propagate to BtnSave_Click, which then skips the success message
            ' and does not close the form.
            Select Case Action
                Case ActionForm.CREAR
                    ServiceMaintenance.TmtIncidentTypesCreate(oIncidentType, ctx.UserName)

                Case ActionForm.EDITAR
                    ServiceMaintenance.TmtIncidentTypesUpdate(oIncidentType, ctx.UserName)

            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks every field and gathers all failures into one message instead of stopping at the
    ''' first.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim IsValid = True
        Dim msg = ""

        Using values As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            If TxtName.Text.Trim = "" Then
                msg &= values.GetString("TmtIncidentTypesNameAlert") & vbLf
                IsValid = False
            End If

            If TxtPriority.Text.Trim = "" Then
                msg &= values.GetString("TmtIncidentTypesPriorityAlert") & vbLf
                IsValid = False
            End If

            If CmbTaskType.SelectedValue Is Nothing Then
                msg &= values.GetString("TmtIncidentTypesTaskTypeAlert") & vbLf
                IsValid = False

            ElseIf CmbTaskType.SelectedValue IsNot Nothing AndAlso TxtName.Text <> "" Then
                Dim ExistsCode As TMT_INCIDENT_TYPES = ServiceMaintenance.TmtIncidentTypesGetByName(TxtName.Text, CmbTaskType.SelectedValue, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
                If Not ExistsCode Is Nothing Then
                    If Action = ActionForm.CREAR Then
                        msg &= values.GetString("TmtIncidentTypesCodeDuplicatedAlert") & vbLf
                        IsValid = False

                    ElseIf Action = ActionForm.EDITAR AndAlso ExistsCode.TIT_ID <> o.TIT_ID Then
                        msg &= values.GetString("TmtIncidentTypesCodeDuplicatedAlert") & vbLf
                        IsValid = False
                    End If
                End If
            End If

            If CmbState.SelectedValue = "" Then
                msg &= values.GetString("TmtIncidentTypesStateAlert") & vbLf
                IsValid = False
            End If

            If IsValid = False Then
                MessageBox.Show(msg, values.GetString("TmtIncidentTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

            Return IsValid
        End Using
    End Function

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Using values As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            If ValidateForm() = True Then
                ' Picks the confirmation text by action; IIf evaluates both resource lookups
                ' either way.
                Dim Msg As String = IIf(Action = ActionForm.CREAR, values.GetString("TmtIncidentTypesMsgBoxConfirm1Alert"), values.GetString("TmtIncidentTypesMsgBoxConfirm2Alert"))

                If MessageBox.Show(Msg, values.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Reached only after validation and a Yes answer.
                    Save()

                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(values.GetString("TmtIncidentTypesCreatedAlert"), values.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        Case ActionForm.EDITAR
                            MessageBox.Show(values.GetString("TmtIncidentTypesEditedAlert"), values.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    End Select

                    ' OK is returned only after a save without exceptions, so the caller can tell
                    ' a save from a plain close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End Using
    End Sub

    Private Sub CreateEditTmtIncidetTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The worker is started before the captions are set, so loading overlaps the rest of Load.
        StartWorker1()
        LoadValuesForms()
    End Sub

    Private Sub TxtPriority_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPriority.KeyPress
        Try
            ' Handled takes the result of TxtOnlyNumber; when it returns True the key press is
            ' discarded.
            e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
