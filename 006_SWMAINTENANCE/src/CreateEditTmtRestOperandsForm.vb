''' <summary>
''' A Windows Forms dialog that creates or edits one restriction operand record, with the mode fixed
''' by the action passed to the constructor. On Load it sets the titles and starts a background
''' worker that fetches the operand types and state types through the service. When the worker
''' completes, it binds both combo boxes and, in edit mode, copies the selected record into the
''' controls. The combos must be bound before LoadData runs, because LoadData sets their selected
''' values. On save, the form validates the input, including a name-uniqueness lookup, asks for
''' confirmation, copies the controls into a separate entity and calls the create or update service
''' method, then closes with an OK result.
''' </summary>
Public Class CreateEditTmtRestOperandsForm
    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    Private Service As IService = New Service

    Private Action As PrivaTo.Util.ActionForm

    Private oOperands As TMT_RESTRICTION_OPERANDS

    Private o As VMT_REST_OPERANDS_VO1

    Private FlatLoad As Boolean

    ''' <summary>
    ''' In Edit mode _o must be supplied, because LoadData, StateInactive and ValidateForm read o's
    ''' fields. In Create mode _o is ignored and an empty object is used instead. For any other
    ''' action o stays Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As PrivaTo.Util.ActionForm, Optional _o As VMT_REST_OPERANDS_VO1 = Nothing)
        InitializeComponent()

        ctx = _ctx

        Me.Action = Action


        SetResources()

        Context = New MaintenanceContext

        ' This is the entity actually sent to the service; its ROP_ID is filled only by LoadData,
        ' so a create sends the type's default id.
        oOperands = New TMT_RESTRICTION_OPERANDS

        Select Case Action
            Case Util.ActionForm.Create
                o = New VMT_REST_OPERANDS_VO1
            Case Util.ActionForm.Edit
                o = _o
        End Select

    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Sub StartWorker1()
        ' A call while the worker is still running does nothing, which avoids the exception
        ' RunWorkerAsync raises on a busy worker.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private StateTypes As List(Of ComboItemDto)
    Private OperandTypes As List(Of TMT_RESTRICTION_OPERANDTYPES)

    ''' <summary>
    ''' Runs off the UI thread, so it only fills the two list fields; the controls are bound later
    ''' in RunWorkerCompleted. A rethrown exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

            OperandTypes = Service.TmtRestOperandTypesGetCList
            StateTypes = Service.TlyStateTypes

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Funcion que se invoca cuando se termino de ejecutar el proceso que tiene el BackgroundWorker
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
       Try
            If e.Error IsNot Nothing Then
                ' Surfaces the worker's failure on the UI thread, keeping the original exception
                ' as the inner one.
                Throw New InvalidOperationException(e.Error.Message, e.Error)
            End If

            CmbOperandType.DataSource = OperandTypes.ToArray
            CmbOperandType.DisplayMember = "RAT_ALIAS"
            CmbOperandType.ValueMember = "RAT_ID"

            ' Assumes the service returned at least one operand type; with an empty list this
            ' index assignment throws.
            CmbOperandType.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            ' Runs only after both data sources are set, so the SelectedValue assignments in
            ' LoadData find matching items.
            If Action = Util.ActionForm.Edit Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' The Load handler leaves the wait cursor on while the worker is busy, so it is
            ' restored here whether binding succeeded or not.
            FlatLoad = True
            TxtName.Focus()
            Cursor = Cursors.Default
        End Try



    End Sub


    ''' <summary>
    ''' Despliega la información de un elemento seleccionado
    ''' </summary>
    Private Sub LoadData()
        ' Copying the id is what lets the later update identify the existing record.
        oOperands.ROP_ID = o.ROP_ID
        TxtName.Text = o.ROP_NAME
        TxtAlias.Text = o.ROP_ALIAS
        TxtDescription.Text = o.ROP_DESCRIPTION

        ' When the record's RAT_STATE matches the inactive marker, the operand type combo keeps
        ' its first item and StateInactive warns the user instead.
        If o.RAT_STATE <> PrivaTo.Util.StateMaintenance.I.ToString Then
            CmbOperandType.SelectedValue = o.ROP_OPERANDTYPE_ID
        End If

        CmbState.SelectedValue = o.ROP_STATE

        StateInactive()

    End Sub
    ''' <summary>
    ''' Shows a single information message naming the operand's alias when its RAT_STATE matches the
    ''' inactive marker; otherwise it shows nothing.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim isActive As Boolean = True
            Dim ErrMesg As String = ""
            Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
                'Si el estado es inactivo
                If o.RAT_STATE = PrivaTo.Util.StateMaintenance.I.ToString Then
                    ErrMesg = ErrMesg + langFile.GetString("TmtRestOperandsStateOperanTypeInactiveAlert") + " [" + o.ROP_ALIAS + "]." + vbLf


                    isActive = False
                End If
                If Not isActive Then
                    MessageBox.Show(ErrMesg, langFile.GetString("TmtRestOperandsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetResources()
        Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = langFile.GetString("TmtRestOperandsNameFrm")
            BtnSave.Text = langFile.GetString("AppSaveBtn")
            BtnClose.Text = langFile.GetString("AppCloseBtn")
            LblName.Text = langFile.GetString("TmtRestOperandsNameLbl")
            LblAlias.Text = langFile.GetString("TmtRestOperandsAliasLbl")
            LblOperandType.Text = langFile.GetString("TmtRestOperandTypeNameLbl")
            LblState.Text = langFile.GetString("TmtRestOperandsStateLbl")
            LblDescription.Text = langFile.GetString("TmtRestOperandsDescriptionLbl")
            LblPathMenu.Text = langFile.GetString("TmtRestOperandsPathMenuLbl")
        End Using
    End Sub
    ''' <summary>
    ''' Chooses the window caption and header text from the action. Other action values leave both
    ''' unchanged.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.Create

                        Me.Text = langFile.GetString("TmtRestOperandsTitleCreateLbl")
                        LblTitle.Text = langFile.GetString("TmtRestOperandsTitleCreateLbl")
                    Case Util.ActionForm.Edit
                        Me.Text = langFile.GetString("TmtRestOperandsTitleEditLbl")
                        LblTitle.Text = langFile.GetString("TmtRestOperandsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CreateEditTmtRestOperandsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor

            LoadValuesForms()


            StartWorker1()

        Catch ex As Exception
            Throw
        Finally
            ' The worker normally is still busy here, so the wait cursor stays until
            ' RunWorkerCompleted resets it. It is reset here only if the worker already finished
            ' or never started.
            If Not BackgroundWorker1.IsBusy Then
                Cursor = Cursors.Default
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Service failures propagate to BtnSave_Click, so the form is not closed and no success
    ''' message appears.
    ''' </summary>
    Private Sub Save()
        Try
            oOperands.ROP_NAME = TxtName.Text
            oOperands.ROP_ALIAS = TxtAlias.Text
            oOperands.ROP_DESCRIPTION = TxtDescription.Text
            oOperands.ROP_OPERANDTYPE_ID = CmbOperandType.SelectedValue
            oOperands.ROP_STATE = CmbState.SelectedValue

            Select Case Action
                Case Util.ActionForm.Create
                    Service.TmtRestOperandsCreate(oOperands, ctx.UserName)
                Case Util.ActionForm.Edit
                    Service.TmtRestOperandsUpdate(oOperands, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Collects every failed rule into one message, one line per rule, and shows it once. For
    ''' example, an empty name and an empty alias give two lines and a False result. The name and
    ''' alias are not trimmed but the description is, so a name of only spaces passes the empty
    ''' check.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim isValid As Boolean = True
        Dim errMesg As String = ""

        Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
            If TxtName.Text = "" Then
                errMesg = errMesg + langFile.GetString("TmtRestOperandsNameAlert") + vbLf
                isValid = False
            Else
                ' A name lookup that returns a record means the name is taken. In edit mode a
                ' match with the same ROP_ID is the record itself and is allowed.
                Dim oOperand As VMT_REST_OPERANDS_VO1 = Service.TmtRestOperandsGetByName(TxtName.Text)
                If Not (oOperand Is Nothing) Then
                    If Action = Util.ActionForm.Create Then
                        errMesg = errMesg + langFile.GetString("TmtRestOperandsNameDuplicatedAlert") + vbLf
                        isValid = False
                    ElseIf (Action = Util.ActionForm.Edit) AndAlso (oOperand.ROP_ID <> o.ROP_ID) Then
                        errMesg = errMesg + langFile.GetString("TmtRestOperandsNameDuplicatedAlert") + vbLf
                        isValid = False
                    End If
                End If

            End If

            If TxtAlias.Text = "" Then
                errMesg = errMesg + langFile.GetString("TmtRestOperandsAliasAlert") + vbLf
                isValid = False
            End If

            If TxtDescription.Text.Trim = "" Then
                errMesg = errMesg + langFile.GetString("TmtRestOperandsDescriptionAlert") + vbLf
                isValid = False
            End If

            ' A selected value of 0 is treated as no operand type chosen.
            If CmbOperandType.SelectedValue = 0 Then
                errMesg = errMesg + langFile.GetString("TmtRestOperandsDataTypeAlert") + vbLf
                isValid = False
            End If

            ' An empty value string from the state list counts as no state chosen.
            If CmbState.SelectedValue = "" Then
                errMesg = errMesg + langFile.GetString("TmtRestOperandsStateAlert") + vbLf
                isValid = False
            End If


            If Not isValid Then
                MessageBox.Show(errMesg, langFile.GetString("TmtRestOperandsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return isValid
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)

                ' IIf evaluates both resource lookups and then picks the first message for Create
                ' and the second for Edit.
                Dim val As String = CStr(IIf(Action = Util.ActionForm.Create, langFile.GetString("TmtRestOperandsMsgBoxConfirm1Alert"), langFile.GetString("TmtRestOperandsMsgBoxConfirm2Alert")))

                If MessageBox.Show(val, langFile.GetString("TmtRestOperandsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    ' Answering No skips this block and leaves the form open with its values
                    ' intact.
                    Save()
                    Select Case Action
                        Case Util.ActionForm.Create
                            MessageBox.Show(langFile.GetString("TmtRestOperandssCreatedAlert"), langFile.GetString("TmtRestOperandsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.Edit
                            MessageBox.Show(langFile.GetString("TmtRestOperandsEditedAlert"), langFile.GetString("TmtRestOperandsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting OK tells the caller that a record was saved; closing through
                    ' BtnClose leaves the result unset.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            End Using
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
