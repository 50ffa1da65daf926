' A Windows Forms dialog that creates a new TMT_RESTRICTION_CONJUCTIONS record or edits an
' existing one, depending on the action passed to the constructor. On load it sets the titles and
' starts a background worker that fetches the state list from the service. When the worker
' finishes, the state list is bound to the combo box, and in edit mode the record's fields are
' copied into the controls. The Save button validates the input and asks for confirmation. It then
' writes the controls back into the record and calls the service's create or update with the user
' name, and closes with DialogResult.OK.
Imports PrivaTo

Public Class CreateEditTmtRestConjuctionsForm
    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    ''' <summary>
    ''' Every data call in the form goes through this instance, both the state lookup on the worker
    ''' thread and the lookup, create and update calls on the UI thread.
    ''' </summary>
    Private Service As IService = New Service
    Private Action As Util.ActionForm
    Private o As TMT_RESTRICTION_CONJUCTIONS
    Private FlatLoad As Boolean
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach DoWork and RunWorkerCompleted.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Written only on the worker thread in DoWork and read only in RunWorkerCompleted, which runs
    ''' after DoWork has finished.
    ''' </summary>
    Private StateTypes As List(Of ComboItemDto)

    ''' <summary>
    ''' Create starts from an empty record. Edit keeps the caller's reference, so Save changes the
    ''' caller's object in place. Any other action leaves o as Nothing. SetResources must come after
    ''' InitializeComponent because it writes to designer controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional _o As TMT_RESTRICTION_CONJUCTIONS = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ctx = _ctx
        Me.Action = Action
        SetResources()
        Context = New MaintenanceContext()

        Select Case Action
            Case Util.ActionForm.Create
                o = New TMT_RESTRICTION_CONJUCTIONS()
            Case Util.ActionForm.Edit
                o = _o
        End Select

    End Sub

#Region "BACKGROUND WORKER Details"

    Public Sub StartWorker1()

        ' RunWorkerAsync raises InvalidOperationException if the worker is already running, so a
        ' second call is simply ignored.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync() 'Inicia BackGroundWorker1

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread and only fetches data. A failure is passed on to
            ' RunWorkerCompleted through e.Error.
            StateTypes = Service.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' On failure the combo box stays unbound and no record data is loaded, but the Finally
            ' block still restores the cursor.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            ' Assumes the service returns at least one state. With an empty list, setting index 0
            ' throws, and the exception is rethrown after Finally has run.
            CmbState.SelectedIndex = 0

            'Load Data
            If Action = Util.ActionForm.Edit Then LoadData()

        Catch ex As Exception
            Throw
        Finally
            FlatLoad = True
            TxtName.Focus()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region 'BACKGROUND WORKER Details

#Region "LOAD"
    ''' <summary>
    ''' Must run only after CmbState has its data source, so that assigning SelectedValue can match
    ''' an item's Value. RunWorkerCompleted keeps this order.
    ''' </summary>
    Private Sub LoadData()
        TxtName.Text = o.RSC_NAME
        TxtAlias.Text = o.RSC_ALIAS
        CmbState.SelectedValue = o.RSC_STATE
    End Sub
    Private Sub SetResources()

        ' Sets only the form's Name and the fixed labels here. The caption and title depend on the
        ' action and are set in LoadValuesForms.
        Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = resx.GetString("TmtRestConjuctionsNameFrm")
            BtnSave.Text = resx.GetString("AppSaveBtn")
            BtnClose.Text = resx.GetString("AppCloseBtn")

            LblName.Text = resx.GetString("TmtRestConjuctionsNameLbl")
            LblAlias.Text = resx.GetString("TmtRestConjuctionsAliasLbl")
            LblState.Text = resx.GetString("TmtRestConjuctionsStateLbl")

            LblPathMenu.Text = resx.GetString("TmtRestConjuctionsPathMenuLbl")

        End Using
    End Sub

    Private Sub LoadValuesForms()
        Try
            Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.Create
                        'Text
                        Me.Text = resx.GetString("TmtRestConjuctionsTitleCreateLbl")
                        LblTitle.Text = resx.GetString("TmtRestConjuctionsTitleCreateLbl")

                    Case Util.ActionForm.Edit
                        'Text
                        Me.Text = resx.GetString("TmtRestConjuctionsTitleEditLbl")
                        LblTitle.Text = resx.GetString("TmtRestConjuctionsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region 'LOAD

    ''' <summary>
    ''' Once RunWorkerAsync has started, IsBusy is True. The wait cursor therefore stays on until
    ''' RunWorkerCompleted resets it in its own Finally.
    ''' </summary>
    Private Sub CreateEditTmtRestConjuntionsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()

        Catch ex As Exception
            Throw
        Finally
            If Not BackgroundWorker1.IsBusy Then Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "SAVE"

    ''' <summary>
    ''' Exceptions from the service are not caught in BtnSave_Click, so the success message and the
    ''' close are skipped. In edit mode the caller's object has already been changed before the
    ''' service call.
    ''' </summary>
    Private Sub Save()
        Try
            o.RSC_NAME = TxtName.Text
            o.RSC_ALIAS = TxtAlias.Text
            o.RSC_STATE = CmbState.SelectedValue

            Select Case Action
                Case Util.ActionForm.Create
                    Service.TmtRestConjuctionsCreate(o, ctx.UserName)
                Case Util.ActionForm.Edit
                    Service.TmtRestConjuctionsUpdate(o, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Validate Frm; if there is a problem it shows the alerts and returns False
    ''' </summary>
    Private Function ValidateForm() As Boolean

        ' The function name holds the result, and every check runs rather than stopping at the
        ' first failure. For example, an empty name and an empty alias together produce two
        ' message lines in one box.
        ValidateForm = True
        Dim Msg As String = ""

        Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)

            'Name
            If TxtName.Text = "" Then
                Msg = Msg + resx.GetString("TmtRestConjuctionsNameAlert") + ControlChars.Lf
                ValidateForm = False
            Else
                'Check if Name exists.
                Dim TypeCheck = Service.TmtRestConjuctionsGetByName(TxtName.Text)

                If TypeCheck IsNot Nothing Then
                    If Action = Util.ActionForm.Create Then
                        Msg = Msg + resx.GetString("TmtRestConjuctionsNameDuplicatedAlert") + ControlChars.Lf
                        ValidateForm = False
                    ElseIf Action = Util.ActionForm.Edit Then
                        ' An edited record may keep its own name. The name counts as a duplicate
                        ' only when it belongs to a record with a different RSC_ID.
                        If TypeCheck.RSC_ID <> o.RSC_ID Then
                            Msg = Msg + resx.GetString("TmtRestConjuctionsNameDuplicatedAlert") + ControlChars.Lf
                            ValidateForm = False
                        End If
                    End If
                End If
            End If

            'Alias
            If TxtAlias.Text = "" Then
                Msg = Msg + resx.GetString("TmtRestConjuctionsAliasAlert") + ControlChars.Lf
                ValidateForm = False
            End If

            'State
            If CmbState.SelectedValue = "" Then
                Msg = Msg + resx.GetString("TmtRestConjuctionsStateAlert") + ControlChars.Lf
                ValidateForm = False
            End If

            If Not ValidateForm Then
                System.Windows.Forms.MessageBox.Show(Msg,
                                                     resx.GetString("TmtRestConjuctionsMsgBoxNotValidAlert"),
                                                     MessageBoxButtons.OK,
                                                     MessageBoxIcon.Asterisk,
                                                     MessageBoxDefaultButton.Button1)
            End If
        End Using
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim Msg As String
        If ValidateForm() Then
            Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both resource lookups before choosing. Create gets the first
                ' confirmation text, and every other action gets the second.
                Msg = IIf(Action = Util.ActionForm.Create,
                                     resx.GetString("TmtRestConjuctionsMsgBoxConfirm1Alert"),
                                     resx.GetString("TmtRestConjuctionsMsgBoxConfirm2Alert"))

                If MessageBox.Show(Msg,
                                   resx.GetString("TmtRestConjuctionsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.Create
                            MessageBox.Show(resx.GetString("TmtRestConjuctionsCreatedAlert"),
                                            resx.GetString("TmtRestConjuctionsMsgBoxConfirmAlert"),
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Asterisk,
                                            MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.Edit
                            MessageBox.Show(resx.GetString("TmtRestConjuctionsEditedAlert"),
                                            resx.GetString("TmtRestConjuctionsMsgBoxConfirmAlert"),
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Asterisk,
                                            MessageBoxDefaultButton.Button1)
                    End Select

                    ' Setting OK lets a caller that used ShowDialog know a record was saved.
                    ' Closing through BtnClose leaves the modal result as Cancel.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()

                End If
            End Using

        End If
    End Sub

#End Region 'SAVE

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
