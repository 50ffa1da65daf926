' A modal Windows Forms dialog that creates or edits one restriction operand type record,
' depending on the action given to the constructor. For Create the constructor starts with an
' empty view object, and for Edit it uses the one passed in. On Load the form sets its titles and
' starts a background worker that fetches the data types and state types, and the worker's
' completion handler binds both combo boxes and, in Edit mode, copies the passed record into the
' controls. Clicking Save validates the fields, asks for confirmation, and copies the controls
' into oOperandTypes. It then calls the service's create or update method with the user name from
' the security context and closes with DialogResult.OK.
Imports System.Resources
Imports PrivaTo

Public Class CreateEditTmtRestOperandTypesForm


#Region "Global declarations"


    ''' <summary>
    ''' Supplies the user name passed to the service's create and update calls.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext

    Private Context As MaintenanceContext
    Private Service As IService = New Service()
    Private Action As PrivaTo.Util.ActionForm

    ''' <summary>
    ''' Entity sent to the service; in Edit mode LoadData copies RAT_ID into it from o, and in
    ''' Create mode RAT_ID is never set here.
    ''' </summary>
    Private oOperandTypes As TMT_RESTRICTION_OPERANDTYPES
    ''' <summary>
    ''' The record being edited; in Create mode it is a fresh empty instance.
    ''' </summary>
    Private o As VMT_REST_OPERANDTYPES_VO1
    Private FlatLoad As Boolean
#End Region


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional ByVal _o As VMT_REST_OPERANDTYPES_VO1 = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        Call SetResources()
        Context = New MaintenanceContext
        oOperandTypes = New TMT_RESTRICTION_OPERANDTYPES
        ' Any action other than Create or Edit leaves o as Nothing.
        Select Case Action
            Case Util.ActionForm.Create
                o = New VMT_REST_OPERANDTYPES_VO1
            Case Util.ActionForm.Edit
                o = _o
        End Select
        ' Add any initialization after the InitializeComponent() call.

    End Sub


#Region "BackgroundWorker"


    ''' <summary>
    ''' DoWork runs off the UI thread, so it only fills the two lists, and the controls are touched
    ''' only in RunWorkerCompleted, which runs on the UI thread.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private StateTypes As List(Of ComboItemDto)
    Private DataTypes As List(Of TMT_RESTRICTION_DATATYPES)

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second start is ignored.
        If BackgroundWorker1.IsBusy Then Return
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object,
    e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundWorker1.DoWork

        Try
            DataTypes = Service.TmtRestDataTypesGetCList()
            StateTypes = Service.TlyStateTypes()
        Catch
            ' The rethrown exception is caught by the BackgroundWorker and handed to
            ' RunWorkerCompleted as e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object,
    e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Raises the worker's error on the UI thread, keeping its message and the original
            ' exception as the inner exception.
            If e.Error IsNot Nothing Then Throw New System.Exception(e.Error.Message, e.Error)
            Me.CmbDataType.DataSource = Me.DataTypes.ToArray
            Me.CmbDataType.DisplayMember = "RDT_ALIAS"
            Me.CmbDataType.ValueMember = "RDT_ID"
            ' Selecting index 0 requires each list to hold at least one item.
            Me.CmbDataType.SelectedIndex = 0

            Me.CmbState.DataSource = Me.StateTypes.ToArray
            Me.CmbState.DisplayMember = "Display"
            Me.CmbState.ValueMember = "Value"
            Me.CmbState.SelectedIndex = 0


            ' Edit values are applied only after binding, because setting SelectedValue needs the
            ' combo's items and ValueMember already in place.
            If Me.Action = Util.ActionForm.Edit Then
                Call LoadData()
            End If

        Catch ex As System.Exception
            Throw
        Finally
            ' Runs even when an exception is rethrown, so the wait cursor set in Load is cleared
            ' on both success and failure.
            Me.FlatLoad = True
            Me.CmbDataType.Focus()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region


    Private Sub LoadData()
        ' Carrying the key over lets the update target the existing record.
        oOperandTypes.RAT_ID = o.RAT_ID
        Me.TxtAlias.Text = o.RAT_ALIAS
        Me.CmbDataType.SelectedValue = o.RAT_DATA_TYPE_ID
        Me.CmbState.SelectedValue = o.RAT_STATE
        ' The flag is stored as "Y" or "N"; any other value, including Nothing, shows as
        ' unchecked.
        Me.ChkIsConstant.Checked = IIf(o.RAT_IS_CONSTANT = "Y", True, False)
        ' CheckedChanged fires only when Checked actually changes, so the label is refreshed
        ' explicitly for the case where the box stays unchecked.
        Call NameConstant()
        Call StateInactive()
    End Sub

    Private Sub StateInactive()
        Try

            Dim state As Boolean = True
            Dim msg As String = ""

            Using res = New ResXResourceSet(My.Resources.Resources.langFile)
                ' If the record's data type alias equals the text of StateMaintenance.I, an
                ' information box names it, but editing still goes on.
                If o.RDT_ALIAS = PrivaTo.Util.StateMaintenance.I.ToString Then
                    msg += res.GetString("TmtRestOperandTypesStateDataTypeInactiveAlert") &
                    " [" & o.RDT_ALIAS & "]." & vbLf
                    state = False
                End If


                If Not state Then MessageBox.Show(
                    msg, res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub SetResources()

        Using res = New ResXResourceSet(My.Resources.Resources.langFile)

            ' Sets the form's Name property, not its caption; LoadValuesForms sets the caption.
            Me.Name = res.GetString("TmtRestOperandTypesNameFrm")
            BtnSave.Text = res.GetString("AppSaveBtn")
            BtnClose.Text = res.GetString("AppCloseBtn")

            LblAlias.Text = res.GetString("TmtRestOperandTypesAliasLbl")
            LblDataType.Text = res.GetString("TmtRestDataTypeNameLbl")
            LblState.Text = res.GetString("TmtRestOperandTypesStateLbl")
            LblIsConstant.Text = res.GetString("TmtRestOperandTypesIsConstantLbl")
            ' Starts with the "No" text, and NameConstant switches it as the box is toggled.
            ChkIsConstant.Text = res.GetString("TmtRestOperandTypesIsConstantNoLbl")
            LblPathMenu.Text = res.GetString("TmtRestOperandTypesPathMenuLbl")
        End Using

    End Sub


    Private Sub Save()
        Try
            ' SelectedValue holds the ValueMember values bound in RunWorkerCompleted, RDT_ID and
            ' Value, converted implicitly to the entity's field types.
            oOperandTypes.RAT_DATA_TYPE_ID = CmbDataType.SelectedValue
            oOperandTypes.RAT_ALIAS = TxtAlias.Text
            oOperandTypes.RAT_STATE = CmbState.SelectedValue
            oOperandTypes.RAT_IS_CONSTANT = IIf(ChkIsConstant.Checked = True, "Y", "N")

            Select Case Action
                Case Util.ActionForm.Create
                    ' Service exceptions propagate to BtnSave_Click, which does not catch them, so
                    ' the success message and the close are skipped.
                    Service.TmtRestOperandTypesCreate(oOperandTypes, ctx.UserName)
                Case Util.ActionForm.Edit
                    Service.TmtRestOperandTypesUpdate(oOperandTypes, ctx.UserName)

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function ValidateForm() As Boolean

        Dim state As Boolean = True

        Dim msg As String = ""

        Using res = New ResXResourceSet(My.Resources.Resources.langFile)

            ' "0" counts as no data type selected; SelectedValue is compared as a string.
            If CmbDataType.SelectedValue = "0" Then
                msg += res.GetString("TmtRestOperandTypesDataTypeAlert") & vbLf
                state = False
            End If
            If TxtAlias.Text.Trim = "" Then
                msg += res.GetString("TmtRestOperandTypesAliasAlert") & vbLf
                state = False
            Else

                ' Repeats the outer alias check, so the lookup runs only when both an alias and a
                ' data type are present.
                If TxtAlias.Text.Trim <> "" AndAlso CmbDataType.SelectedValue <> "0" Then

                    ' Looks for an existing operand type with the same data type and alias,
                    ' passing the untrimmed alias text.
                    Dim dt As VMT_REST_OPERANDTYPES_VO1 = Service.TmtRestOperandTypesGetByName(
                        CmbDataType.SelectedValue,
                        TxtAlias.Text)

                    If dt IsNot Nothing Then

                        ' In Create any match is a duplicate; in Edit a match is a duplicate only
                        ' if it is another record, for example editing RAT_ID 5 passes when the
                        ' lookup returns RAT_ID 5 and fails when it returns 7.
                        If Action = Util.ActionForm.Create Then
                            msg += res.GetString("TmtRestOperandTypesAliasDuplicatedAlert") & vbLf
                            state = False
                        ElseIf Action = Util.ActionForm.Edit AndAlso dt.RAT_ID <> o.RAT_ID Then
                            msg += res.GetString("TmtRestOperandTypesAliasDuplicatedAlert") & vbLf
                            state = False
                        End If

                    End If

                End If
            End If

            If CmbState.SelectedValue = "" Then
                msg += res.GetString("TmtRestOperandTypesStateAlert") & vbLf
                state = False
            End If


            ' All failures are collected in msg, one per line, and shown together in a single box.
            If Not state Then MessageBox.Show(
                msg, res.GetString("TmtRestOperandTypesMsgBoxNotValidAlert"),
                MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Using

        Return state

    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Dim IsValid As Boolean = ValidateForm()
        If IsValid Then
            Using res = New ResXResourceSet(My.Resources.Resources.langFile)
                ' IIf evaluates both GetString calls and then returns the create or the edit
                ' prompt.
                Dim msg As String = IIf(Action = Util.ActionForm.Create,
                    res.GetString("TmtRestOperandTypesMsgBoxConfirm1Alert"),
                    res.GetString("TmtRestOperandTypesMsgBoxConfirm2Alert"))
                If MessageBox.Show(msg, res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                 MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                   MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.Create
                            MessageBox.Show(res.GetString("TmtRestOperandTypesCreatedAlert"),
                         res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                         MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Util.ActionForm.Edit
                            MessageBox.Show(res.GetString("TmtRestOperandTypesEditedAlert"),
                     res.GetString("TmtRestOperandTypesMsgBoxConfirmAlert"),
                         MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                    ' OK is set only after a successful save, so the caller can tell a save from a
                    ' close through BtnClose.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub LoadValuesForms()
        Try
            Using res = New ResXResourceSet(My.Resources.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.Create
                        Me.Text = res.GetString("TmtRestOperandTypesTitleCreateLbl")
                        Me.LblTitle.Text = res.GetString("TmtRestOperandTypesTitleCreateLbl")
                    Case Util.ActionForm.Edit
                        Me.Text = res.GetString("TmtRestOperandTypesTitleEditLbl")
                        Me.LblTitle.Text = res.GetString("TmtRestOperandTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CreateEditTmtRestOperandTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Me.Cursor = Cursors.WaitCursor
            Call LoadValuesForms()
            ' The worker runs asynchronously, so the cursor stays until RunWorkerCompleted restores
            ' it when the lists arrive.
            Call StartWorker1()

        Catch ex As System.Exception
            Throw
        Finally
            ' Once the worker has started it is busy, so the cursor is left for RunWorkerCompleted
            ' to reset; it is reset here only if the worker never started.
            If Not BackgroundWorker1.IsBusy Then Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub NameConstant()

        Using res = New ResXResourceSet(My.Resources.Resources.langFile)

            If Me.ChkIsConstant.Checked Then
                Me.ChkIsConstant.Text = res.GetString("TmtRestOperandTypesIsConstantYesLbl")
            Else
                Me.ChkIsConstant.Text = res.GetString("TmtRestOperandTypesIsConstantNoLbl")
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Keeps the checkbox text matched to its checked state on every user toggle.
    ''' </summary>
    Private Sub ChkIsConstant_CheckedChanged(sender As Object, e As EventArgs) Handles ChkIsConstant.CheckedChanged
        Call NameConstant()
    End Sub

End Class
