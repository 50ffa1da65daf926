' A dialog that creates or edits one TMT_INBOUND_TYPES record for the owner and depot held in the
' security context. In edit mode the constructor fills the entity from a DataRow. On Load a
' BackgroundWorker fetches the state types and quality states, and its completion handler binds
' both combos before copying the entity into the controls. On save the form runs ValidateForm and
' asks for confirmation. It then copies the controls back into the same entity and calls the
' create or update service for the action, closing with DialogResult.OK.
Imports System.ComponentModel

Public Class CreateEditTmtInboundTypesForm_Mod

    Private ctx As FensaLia.SecurityContext
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()

    Dim Action As Util.ActionForm
    ''' <summary>
    ''' Save writes the control values back into this same instance. In edit mode the IBT_ID read
    ''' from the row is therefore what the update call carries.
    ''' </summary>
    Public o As TMT_INBOUND_TYPES
    Dim _Row As DataRow = Nothing

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)
    ''' <summary>
    ''' The worker replaces this with the service result before the combo binds it.
    ''' </summary>
    Dim QualityStatesList = New List(Of DropDownList)

    ''' <summary>
    ''' In CREAR mode the entity starts empty. In EDITAR mode Row is required, because each column
    ''' is read from it directly and a missing Row throws at the first read.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional Row As DataRow = Nothing)

        InitializeComponent()

        ctx = _ctx
        Me.Action = Action
        ' SetResources needs InitializeComponent to have created the labels and buttons first.
        SetResources()
        ctx = _ctx
        _Row = Row
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New TMT_INBOUND_TYPES

            Case Util.ActionForm.EDITAR
                o = New TMT_INBOUND_TYPES

                o.IBT_ID = _Row("IBT_ID")
                o.IBT_CODE = _Row("IBT_CODE")
                o.IBT_STATE = _Row("IBT_STATE")
                o.IBT_DEFAULT_QA_STATE_ID = _Row("IBT_DEFAULT_QA_STATE_ID")
                o.IBT_DESCRIPTION = _Row("IBT_DESCRIPTION")
                ' Each flag column holds "Y" or "N", as the entity keeps it. A DBNull here throws
                ' while the dialog is being built.
                o.IBT_CREATED_DATE = _Row("IBT_CREATED_DATE")
                o.IBT_EXPIRY_DATE = _Row("IBT_EXPIRY_DATE")
                o.IBT_LOT = _Row("IBT_LOT")
                o.IBT_SERIAL = _Row("IBT_SERIAL")

        End Select

    End Sub

    Public Sub StartWorker1()
        ' A call while a load is still running is ignored, so the combos are bound once per run.
        If BackgroundWorker1.IsBusy Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Both lists load off the UI thread. A failure is rethrown here and reaches
    ''' RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
            ' The quality states are filtered by the owner and depot IDs from the security
            ' context.
            QualityStatesList = ServiceMaintenance.TmtQualityStatesGetQaState(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                ' Wrapping keeps the worker's error as InnerException. Rethrowing on the UI thread
                ' skips all binding below, while Finally still focuses the description box.
                Throw New InvalidOperationException(e.Error.Message, e.Error)
            End If
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Index 0 gives create mode a default selection that LoadData overrides in edit mode.
            ' An empty list from the service makes this assignment throw.
            CmbState.SelectedIndex = 0

            CmbQaState.DataSource = QualityStatesList
            CmbQaState.DisplayMember = "Display"
            CmbQaState.ValueMember = "Value"
            CmbQaState.SelectedIndex = 0

            ' LoadData runs only after both combos have a DataSource, because SelectedValue can
            ' only pick an item from bound data.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        TxtDescription.Text = o.IBT_DESCRIPTION
        TxtCode.Text = o.IBT_CODE
        CmbState.SelectedValue = o.IBT_STATE
        CmbQaState.SelectedValue = o.IBT_DEFAULT_QA_STATE_ID
        ' Only the exact string "Y" checks a box; "N" or any other value leaves it unchecked.
        chkIBT_CREATED_DATE.Checked = IIf(o.IBT_CREATED_DATE = "Y", True, False)
        chkIBT_EXPIRY_DATE.Checked = IIf(o.IBT_EXPIRY_DATE = "Y", True, False)
        chkIBT_LOT.Checked = IIf(o.IBT_LOT = "Y", True, False)
        chkIBT_SERIAL.Checked = IIf(o.IBT_SERIAL = "Y", True, False)
    End Sub

    Private Sub SetResources()
        ' A key missing from the resource set returns Nothing, which leaves that text empty.
        Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rm.GetString("TmtInboundTypesNameFrm")
            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
            LblDescription.Text = rm.GetString("TmtInboundTypesDescriptionLbl")
            LblCode.Text = rm.GetString("TmtInboundTypesCodeLbl")
            LblOwner.Text = rm.GetString("TmtOwnerNameLbl")
            LblDepot.Text = rm.GetString("TmtDepotNameLbl")
            LblState.Text = rm.GetString("TmtInboundTypesStateLbl")
            LblQaState.Text = rm.GetString("AppQaStateLbl")
            LblPathMenu.Text = rm.GetString("TmtInboundTypesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Load calls this right after starting the worker, so the title and owner and depot labels
    ''' appear while the lists are still loading.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rm.GetString("TmtInboundTypesTitleCreateLbl")
                        LblTitle.Text = rm.GetString("TmtInboundTypesTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = rm.GetString("TmtInboundTypesTitleEditLbl")
                        LblTitle.Text = rm.GetString("TmtInboundTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try
            o.IBT_OWNER_ID = ctx.Owner.OWN_ID
            o.IBT_DEPOT_ID = ctx.Depot.DPT_ID
            o.IBT_DESCRIPTION = TxtDescription.Text
            ' The code is trimmed, matching the trimmed value ValidateForm checked for duplicates;
            ' the description is stored as typed.
            o.IBT_CODE = TxtCode.Text.Trim()
            o.IBT_STATE = CmbState.SelectedValue
            ' A selected value of 0 is saved as Nothing rather than as an ID; any other value is
            ' stored as the chosen ID.
            If CmbQaState.SelectedValue = 0 Then
                o.IBT_DEFAULT_QA_STATE_ID = Nothing
            Else
                o.IBT_DEFAULT_QA_STATE_ID = CmbQaState.SelectedValue
            End If
            o.IBT_CREATED_DATE = IIf(chkIBT_CREATED_DATE.Checked, "Y", "N")
            o.IBT_EXPIRY_DATE = IIf(chkIBT_EXPIRY_DATE.Checked, "Y", "N")
            o.IBT_LOT = IIf(chkIBT_LOT.Checked, "Y", "N")
            o.IBT_SERIAL = IIf(chkIBT_SERIAL.Checked, "Y", "N")

            ' The action given to the constructor decides whether the entity goes to create or
            ' update, stamped with ctx.UserName.
            Select Case Action
                Case Util.ActionForm.CREAR
                    ServiceMaintenance.TmtInboundTypesCreate(o, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TmtInboundTypesUpdate(o, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs and each failing one adds its alert plus a line feed, so one message box
    ''' lists all problems. For example, an empty description and an empty code give two lines and a
    ''' False result.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim val As Boolean = True
        Dim Message As String = ""

        Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
            If TxtDescription.Text.Trim = "" Then
                Message &= rm.GetString("TmtInboundTypesDescriptionAlert") & vbLf
                val = False
            End If

            If TxtCode.Text.Trim = "" Then
                Message &= rm.GetString("TmtInboundTypesCodeAlert") & vbLf
                val = False
            ElseIf TxtCode.Text.Trim <> "" Then
                ' The duplicate lookup uses the trimmed code and is scoped to the current owner
                ' and depot.
                Dim vo = ServiceMaintenance.TmtInboundTypesGetByCodeAndOwner(TxtCode.Text.Trim(), ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
                If vo IsNot Nothing Then
                    If Action = Util.ActionForm.CREAR Then
                        Message &= rm.GetString("TmtInboundTypesCodeDuplicatedAlert") & vbLf
                        val = False
                    Else
                        ' When editing, finding the record's own code is allowed, and only a
                        ' different IBT_ID counts as a duplicate. Editing ID 5 and finding ID 5
                        ' passes, but finding ID 7 fails.
                        If Action = Util.ActionForm.EDITAR AndAlso vo.IBT_ID <> o.IBT_ID Then
                            Message &= rm.GetString("TmtInboundTypesCodeDuplicatedAlert") & vbLf
                            val = False
                        End If
                    End If
                End If
            End If

            ' In VB a Nothing SelectedValue compares equal to the empty string, so a combo with no
            ' selection also fails here.
            If CmbState.SelectedValue = "" Then
                Message &= rm.GetString("TmtInboundTypesStateAlert") & vbLf
                val = False
            End If


            If Not val Then
                MessageBox.Show(Message, rm.GetString("TmtInboundTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return val
    End Function

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
                ' The confirmation text is chosen by action: one key for CREAR, the other for
                ' every other action.
                Dim MesageInfo As String = IIf(Action = Util.ActionForm.CREAR, rm.GetString("TmtInboundTypesMsgBoxConfirm1Alert"), rm.GetString("TmtInboundTypesMsgBoxConfirm2Alert"))

                If MessageBox.Show(MesageInfo, rm.GetString("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' If Save throws, the exception leaves this handler before the success
                    ' message, so the dialog stays open without DialogResult.OK.
                    Save()

                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(rm.GetString("TmtInboundTypesCreatedAlert"), rm.GetString("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(rm.GetString("TmtInboundTypessEditedAlert"), rm.GetString("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' DialogResult.OK is set only on this path, after a confirmed and completed
                    ' save. Closing through BtnClose leaves the default result.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    Private Sub CreateEditTmtInboundTypesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The worker is started first, and binding plus LoadData happen later in
        ' RunWorkerCompleted on the UI thread.
        StartWorker1()
        LoadValuesForms()
    End Sub
End Class
