' Windows form that creates a new restriction operator record or edits an existing one, chosen by
' the action passed to the constructor. On load it sets the captions, then fetches the state types
' on a background worker; the completion handler fills the state combo and, when editing, copies
' the record into the controls. Saving runs ValidateForm first, asks for confirmation, then Save
' copies the controls back into the record and calls the service's create or update with the user
' name from the security context.
Imports System.ComponentModel
Imports System.Resources
Imports SW_MTCE_OBJECTS
Imports SW_MTCE_OBJECTS.Service
Imports TorreVo.PublicValues

Public Class CreateEditTmtRestOperatorsForm

    ''' <summary>
    ''' Only its UserName is read, and it is passed to the service on create and update.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    Private Service As IService = New Service
    ''' <summary>
    ''' Decides create versus update in the constructor, title, validation, Save and the
    ''' confirmation messages.
    ''' </summary>
    Private Action As ActionForm
    ''' <summary>
    ''' The record being worked on: a fresh instance when adding, the caller's instance when
    ''' editing, so Save writes into the caller's object. Stays Nothing for any other action.
    ''' </summary>
    Private o As TMT_RESTRICTION_OPERATORS
    Private FlatLoad As Boolean
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted,
    ''' which runs only after DoWork has finished.
    ''' </summary>
    Private StateTypes As List(Of ComboItemDto)

    Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As ActionForm, Optional ByVal _o As TMT_RESTRICTION_OPERATORS = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        Context = New MaintenanceContext

        Select Case Action
            Case ActionForm.AddAction
                o = New TMT_RESTRICTION_OPERATORS
            Case ActionForm.EditAction
                o = _o
        End Select
    End Sub

#Region "HILOS"

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second call while loading
        ' is ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            'TLY_STATE_TYPES
            StateTypes = Service.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            If e.Error IsNot Nothing Then
                ' Rethrows the DoWork exception on the UI thread while keeping its original stack
                ' trace; the combo is then left unfilled.
                System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Error).Throw()
            End If

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            ' Needs at least one state type; setting index 0 on an empty list fails.
            CmbState.SelectedIndex = 0

            ' Record values are loaded only after the combo has its items, so SelectedValue can
            ' match an existing entry.
            If Action = ActionForm.EditAction Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            FlatLoad = True
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

    Private Sub LoadData()
        Const R_TYPE_OP = "Y"
        o.ROP_ID = o.ROP_ID
        TxtAlias.Text = o.ROP_ALIAS
        TxtName.Text = o.ROP_NAME
        CmbState.SelectedValue = o.ROP_STATE
        ' Only the exact value "Y" checks the box; "N", an empty value or any other value leaves
        ' it unchecked.
        ChkHasOperand.Checked = IIf(o.ROP_HASOPERAND = R_TYPE_OP, True, False)
        ' Refreshes the caption even when Checked did not change, since CheckedChanged fires only
        ' on a change.
        NameChkHasOperand()
    End Sub

    Private Sub SetResources()
        Using Rm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Name = Rm.GetString("TmtRestOperantorsNameFrm")
            BtnSave.Text = Rm.GetString("AppSaveBtn")
            BtnClose.Text = Rm.GetString("AppCloseBtn")
            LblName.Text = Rm.GetString("TmtRestOperantorsNameLbl")
            LblAlias.Text = Rm.GetString("TmtRestOperantorsAliasLbl")
            LblState.Text = Rm.GetString("TmtRestOperantorsStateLbl")
            LblHasOperand.Text = Rm.GetString("TmtRestOperatorsHasOperandLbl")
            ' Starts with the "no" caption, matching the unchecked default; NameChkHasOperand
            ' keeps it in step afterwards.
            ChkHasOperand.Text = Rm.GetString("TmtRestOperatorsHasOperandNoLbl")
            LblPathMenu.Text = Rm.GetString("TmtRestOperatorsPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForms()
        Try

            Using Rm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.AddAction
                        Me.Text = Rm.GetString("TmtRestOperantorsTitleCreateLbl")
                        LblTitle.Text = Rm.GetString("TmtRestOperantorsTitleCreateLbl")
                    Case ActionForm.EditAction
                        Me.Text = Rm.GetString("TmtRestOperantorsTitleEditLbl")
                        LblTitle.Text = Rm.GetString("TmtRestOperantorsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CreateEditTmtRestOperatorsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            LoadValuesForms()
            ' The worker runs asynchronously, so the cursor stays until RunWorkerCompleted resets it
            ' when loading ends.
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            ' Restores the cursor here only when the worker is not running, for example when an
            ' exception stopped it from starting.
            If Not BackgroundWorker1.IsBusy Then Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Save()

        Try
            ' Copies every control into the record before the service call; callers must run
            ' ValidateForm first, as BtnSave_Click does.
            o.ROP_NAME = TxtName.Text
            o.ROP_ALIAS = TxtAlias.Text
            o.ROP_STATE = CmbState.SelectedValue
            ' Stored as "Y" or "N", the same flag LoadData reads back.
            o.ROP_HASOPERAND = IIf(ChkHasOperand.Checked, "Y", "N")

            Select Case Action
                Case ActionForm.AddAction
                    ' If the service throws, the exception propagates and BtnSave_Click neither
                    ' shows the success message nor closes the form.
                    Service.TmtRestOperatorsCreate(o, ctx.UserName)
                Case ActionForm.EditAction
                    Service.TmtRestOperatorsUpdate(o, ctx.UserName)
            End Select


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function ValidateForm() As Boolean
        Dim rValue As Boolean = True
        Dim msgError As String = ""
        Using Rm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            'Validar Name sin espacios en blanco
            If TxtName.Text = "" Then
                msgError += Rm.GetString("TmtRestOperatorsNameAlert") & vbLf
                rValue = False
            Else
                ' A name is a duplicate only if another record already has it. Editing record 5
                ' and finding record 5 keeps the current name; finding record 7 is reported.
                Dim oOp As TMT_RESTRICTION_OPERATORS = Service.TmtRestOperatorsGetByName(TxtName.Text)
                If oOp IsNot Nothing Then
                    If Action = ActionForm.AddAction Then

                        msgError += Rm.GetString("TmtRestOperatorsNameDuplicatedAlert") & vbLf
                        rValue = False

                    ElseIf (Action = ActionForm.EditAction AndAlso oOp.ROP_ID <> o.ROP_ID) Then

                        msgError += Rm.GetString("TmtRestOperatorsNameDuplicatedAlert") & vbLf
                        rValue = False

                    End If
                End If

            End If

            'Validar Alias sin espacios en blanco
            If TxtAlias.Text = "" Then
                msgError += Rm.GetString("TmtRestOperatorsAliasAlert") & vbLf
                rValue = False
            End If

            'Validar State sin espacios en blanco
            If CmbState.SelectedValue = "" Then
                msgError += Rm.GetString("TmtRestOperatorsStateAlert") & vbLf
                rValue = False
            End If

            ' All failures are collected first and shown in one message box, one line each, rather
            ' than stopping at the first.
            If Not rValue Then
                MessageBox.Show(msgError, Rm.GetString("TmtRestOperatorsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return rValue
    End Function

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using Rm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' Picks the create or the update confirmation text from Action.
                Dim msg As String = IIf(Action = ActionForm.AddAction, Rm.GetString("TmtRestOperatorsMsgBoxConfirm1Alert"), Rm.GetString("TmtRestOperatorsMsgBoxConfirm2Alert"))
                If (MessageBox.Show(msg, Rm.GetString("TmtRestOperatorsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                    Save()

                    Select Case Action
                        Case ActionForm.AddAction
                            MessageBox.Show(Rm.GetString("TmtRestOperatorsCreatedAlert"), Rm.GetString("TmtRestOperatorsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.EditAction
                            MessageBox.Show(Rm.GetString("TmtRestOperatorsEditedAlert"), Rm.GetString("TmtRestOperatorsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Set only after Save succeeded, so the caller can tell a completed save from
                    ' a plain close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Closes without writing anything; only Save changes the record or calls the service.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the "yes" or "no" resource caption from the current checked state; called from
    ''' LoadData and on every change of the box.
    ''' </summary>
    Private Sub NameChkHasOperand()
        Using Rm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            If ChkHasOperand.Checked Then
                ChkHasOperand.Text = Rm.GetString("TmtRestOperatorsHasOperandYesLbl")
            Else
                ChkHasOperand.Text = Rm.GetString("TmtRestOperatorsHasOperandNoLbl")
            End If
        End Using
    End Sub

    Private Sub ChkHasOperand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHasOperand.CheckedChanged
        NameChkHasOperand()
    End Sub
End Class
