' A Windows Forms dialog that creates or edits one item type record for the current owner. The
' constructor sets the mode from Action and, in edit mode, copies the passed row into o. On Load,
' a background worker fetches the state types; when it finishes, the state combo is bound and, in
' edit mode, the fields are filled from o. Saving checks the inputs, asks for confirmation, copies
' the fields into oItemType, calls the create or update service, and closes with DialogResult.OK.
Imports System.Transactions
Imports System.ComponentModel
Imports System.Text
Imports System.Resources
Imports CCL.Extensions
Imports PrivaTo.TorreVo
Imports EntityFramework.Extensions
Imports FensaLia

Public Class CreateEditTmtItemTypesForm_Mod

    Private ctx As SecurityContext
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Dim Action As Util.ActionForm
    Public o As VMT_ITEM_TYPES_VO1
    Public oItemType As TMT_ITEM_TYPES
    ''' <summary>
    ''' Stays Nothing in create mode; only edit mode reads it.
    ''' </summary>
    Public _Row As DataRow = Nothing
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread and read only in RunWorkerCompleted, which runs after DoWork
    ''' has finished.
    ''' </summary>
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)
    ''' <summary>
    ''' In edit mode Row must not be Nothing, because its ITT_ID, ITT_CODE, ITT_DESCRIPTION and
    ''' ITT_STATE columns are read at once. oItemType starts empty and gets its ID only later, in
    ''' LoadData.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()
        _Row = Row
        oItemType = New TMT_ITEM_TYPES
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_ITEM_TYPES_VO1
            Case Util.ActionForm.EDITAR
                o = New VMT_ITEM_TYPES_VO1
                o.ITT_ID = _Row.Item("ITT_ID")
                o.ITT_CODE = _Row.Item("ITT_CODE")
                o.ITT_DESCRIPTION = _Row.Item("ITT_DESCRIPTION")
                o.ITT_STATE = _Row.Item("ITT_STATE")
        End Select
    End Sub

#Region "Methods"

#Region "Background workers"

    Public Sub StartWorker1()
        ' RunWorkerAsync raises an exception if the worker is already running, so a second call
        ' during a load is simply ignored.
        If Not BackgroundWorker1.IsBusy Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it touches no controls. Any error is passed on to
    ''' RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

            ' Stored in the field rather than in e.Result, so the completion handler reads it from
            ' there.
            Me.StateTypes = ServiceMaintenance.TlyStateTypes
        Catch ex As Exception
            'El error llega a RunWorkerCompleted en e.Error
            Throw
        End Try


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' With ValueMember set to CODE, SelectedValue is the state code, which LoadData
            ' matches against ITT_STATE and Save stores. SelectedIndex 0 makes the first state the
            ' default for a new record.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' Runs only after binding, so that setting SelectedValue can find a matching item in
            ' the list.
            If (Action = Util.ActionForm.EDITAR) Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs even on error, so the description box gets focus either way.
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        ' Carries the existing ID into oItemType so that the update in Save targets this record;
        ' in create mode the ID stays at its default.
        oItemType.ITT_ID = o.ITT_ID
        TxtDescription.Text = o.ITT_DESCRIPTION
        TxtCode.Text = o.ITT_CODE
        CmbState.SelectedValue = o.ITT_STATE
        StateInactive()
    End Sub

    Private Sub StateInactive()

        Try

            Dim userCanEdit As Boolean = True
            Dim msgContent As String = ""
            Using res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If Not userCanEdit Then MessageBox.Show(msgContent, res.GetString("TmtItemTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using

        Catch ex As Exception
            Throw
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' Called from the constructor, before the form is shown, so every caption is set from the
    ''' language resource file.
    ''' </summary>
    Private Sub SetResources()
        Using res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Name = res.GetString("TmtItemTypesNameFrm")
            BtnSave.Text = res.GetString("AppSaveBtn")
            BtnClose.Text = res.GetString("AppCloseBtn")
            LblOwner.Text = res.GetString("TmtOwnerNameLbl")
            LblDescription.Text = res.GetString("TmtItemTypesDescriptionLbl")
            LblCode.Text = res.GetString("TmtItemTypesCodeLbl")
            LblState.Text = res.GetString("TmtItemTypesStateLbl")
            LblPathMenu.Text = res.GetString("TmtItemTypesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Called from Load right after the worker starts, so the owner name and the title, chosen by
    ''' Action, appear while the state types are still loading.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            Using res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Me.Action
                    Case Util.ActionForm.CREAR
                        Me.Text = res.GetString("TmtItemTypesTitleCreateLbl")
                        LblTitle.Text = res.GetString("TmtItemTypesTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = res.GetString("TmtItemTypesTitleEditLbl")
                        LblTitle.Text = res.GetString("TmtItemTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub Save()
        Try
            oItemType.ITT_OWNER_ID = Me.ctx.Owner.OWN_ID
            oItemType.ITT_DESCRIPTION = TxtDescription.Text
            ' Only the code is trimmed, so an entry of " AB " is stored as "AB", while the
            ' description is kept exactly as typed.
            oItemType.ITT_CODE = TxtCode.Text.Trim()
            oItemType.ITT_STATE = CmbState.SelectedValue

            ' Any service exception is rethrown to BtnSave_Click, which then skips the success
            ' message and the close.
            If Action = Util.ActionForm.CREAR Then
                ServiceMaintenance.TmtItemTypesCreate(oItemType, ctx.UserName)
            ElseIf Action = Util.ActionForm.EDITAR Then
                ServiceMaintenance.TmtItemTypesUpdate(oItemType, ctx.UserName)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Collects every failed check into one message, one line each, and shows a single box, so the
    ''' user sees all problems at once.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim ok As Boolean = True
        Dim msgContent As String = ""

        Using res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            If (TxtDescription.Text.Trim = "") Then msgContent &= res.GetString("TmtItemTypesDescriptionAlert") & vbLf : ok = False


            If (TxtCode.Text.Trim = "") Then msgContent &= res.GetString("TmtItemTypesCodeAlert") & vbLf : ok = False
            ' A code is unique per owner. In edit mode a match carrying the record's own ID is the
            ' record itself: editing ID 5 with its code unchanged finds ID 5 and passes, while a
            ' code already used by ID 7 is rejected.
            If (TxtCode.Text.Trim() <> "") Then

                Dim exist As TMT_ITEM_TYPES = ServiceMaintenance.TmtItemTypesGetByCodeAndOwner(TxtCode.Text.Trim, ctx.Owner.OWN_ID)
                If (exist IsNot Nothing) Then
                    If (Action = Util.ActionForm.CREAR) Then msgContent &= res.GetString("TmtItemTypesCodeDuplicatedAlert") & vbLf : ok = False
                    If (Action = Util.ActionForm.EDITAR AndAlso exist.ITT_ID <> o.ITT_ID) Then msgContent &= res.GetString("TmtItemTypesCodeDuplicatedAlert") & vbLf : ok = False
                End If


            End If

            ' An empty state value blocks saving just like a missing description or code.
            If (CmbState.SelectedValue = "") Then msgContent &= res.GetString("TmtItemTypesStateAlert") & vbLf : ok = False

            If (Not ok) Then MessageBox.Show(msgContent, res.GetString("TmtItemTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Using
        Return ok
    End Function

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Using res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            If ValidateForm Then
                ' IIf evaluates both arguments, so both resource strings are read whatever the
                ' mode.
                Dim msgContent As String = CStr(IIf(Action = Util.ActionForm.CREAR, res.GetString("TmtItemTypesMsgBoxConfirm1Alert"), res.GetString("TmtItemTypesMsgBoxConfirm2Alert")))
                ' Nothing is saved unless the user answers Yes; No leaves the form open with its
                ' input intact.
                If MessageBox.Show(msgContent, res.GetString("TmtItemTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(res.GetString("TmtItemTypesCreatedAlert"), res.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(res.GetString("TmtItemTypesEditedAlert"), res.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Tells the caller that a record was created or updated.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End Using

    End Sub

    Private Sub CreateEditTmtItemTypesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The worker runs asynchronously, so the cursor goes back to default in Finally before
            ' the state types have arrived.
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception

        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
#End Region

End Class
