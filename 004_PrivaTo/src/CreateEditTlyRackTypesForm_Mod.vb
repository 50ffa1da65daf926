''' <summary>
''' A Windows Forms dialog that creates a new rack type record or edits an existing one, chosen by
''' the ActionForm value passed to the constructor. In edit mode the constructor copies the given
''' DataRow into the working object o. On Load, a BackgroundWorker fetches the state types; when it
''' finishes, the state combo is bound and, in edit mode, the fields are filled from o. Saving first
''' validates the required fields and checks code uniqueness through the service, then asks for
''' confirmation. It then writes the controls back into o, calls the create or update service method
''' and closes the dialog with DialogResult.OK.
''' </summary>
Public Class CreateEditTlyRackTypesForm_Mod
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Source row for edit mode; it must not be Nothing when Action is EDITAR, because the
    ''' constructor reads four of its columns.
    ''' </summary>
    Public _Row As DataRow = Nothing
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Action As ActionForm
    ''' <summary>
    ''' Working record shared by the constructor, LoadData, ValidateForm and Save; in edit mode it
    ''' keeps the RCT_ID from the row, which the duplicate check and the update rely on.
    ''' </summary>
    Public o As TLY_RACK_TYPES
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread in DoWork and read only in RunWorkerCompleted, after the worker
    ''' has finished.
    ''' </summary>
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

#Region "ENUM"
    Enum ActionForm
        CREAR
        EDITAR
    End Enum

#End Region

    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes into the controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As CreateEditTlyRackTypesForm_Mod.ActionForm, Optional Row As DataRow = Nothing)
        InitializeComponent()
        Me.ctx = _ctx
        _Row = Row
        Me.Action = Action
        SetResources()
        Select Case Action
            Case ActionForm.CREAR
                o = New TLY_RACK_TYPES
            Case ActionForm.EDITAR
                o = New TLY_RACK_TYPES
                o.RCT_ID = _Row.Item("RCT_ID")
                o.RCT_CODE = _Row.Item("RCT_CODE")
                o.RCT_STATE = _Row.Item("RCT_STATE")
                o.RCT_DESCRIPTION = _Row.Item("RCT_DESCRIPTION")
        End Select
    End Sub

    ''' <summary>
    ''' A second start while loading is ignored; RunWorkerAsync on a busy worker would throw
    ''' InvalidOperationException.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it touches no controls; any exception reaches RunWorkerCompleted
    ''' through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim dpt_id = ctx.Depot.DPT_ID
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                ' Rethrows the worker's exception on the UI thread and keeps its original stack
                ' trace.
                System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Error).Throw()
            End If
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Setting SelectedIndex to 0 throws if the service returned an empty list.
            CmbState.SelectedIndex = 0

            ' LoadData has to come after the binding above, because setting SelectedValue can only
            ' match an item once DataSource and ValueMember are set.
            If Action = ActionForm.EDITAR Then
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Description gets focus even when loading failed.
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        TxtDescription.Text = o.RCT_DESCRIPTION
        TxtCode.Text = o.RCT_CODE
        CmbState.SelectedValue = o.RCT_STATE
    End Sub

    Private Sub SetResources()
        Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = res.GetString("TlyRackTypesNameFrm")
            BtnSave.Text = res.GetString("AppSaveBtn")
            BtnClose.Text = res.GetString("AppCloseBtn")
            LblDescription.Text = res.GetString("TlyRackTypesDescriptionLbl")
            LblCode.Text = res.GetString("TlyRackTypesCodeLbl")
            LblState.Text = res.GetString("TlyRackTypesStateLbl")
            LblPathMenu.Text = res.GetString("TlyRackTypesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Called from Load right after the worker starts, so the titles appear before the state list
    ''' arrives.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Me.Text = res.GetString("TlyRackTypesTitleCreateLbl")
                        LblTitle.Text = res.GetString("TlyRackTypesTitleCreateLbl")
                    Case ActionForm.EDITAR
                        Me.Text = res.GetString("TlyRackTypesTitleEditLbl")
                        LblTitle.Text = res.GetString("TlyRackTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try
            o.RCT_DESCRIPTION = TxtDescription.Text
            ' Code is trimmed to match the trimmed value that ValidateForm looked up; the
            ' description is stored as typed.
            o.RCT_CODE = TxtCode.Text.Trim
            o.RCT_STATE = CmbState.SelectedValue

            Select Case Action
                Case ActionForm.CREAR
                    ServiceMaintenance.TlyRackTypesCreate(o, ctx.UserName)
                Case ActionForm.EDITAR
                    ServiceMaintenance.TlyRackTypesUpdate(o, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Collects every failed rule into one newline-separated message, so the user sees all problems
    ''' at once, and returns False if any rule failed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim verify As Boolean = True
        Dim msgError = ""

        Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
            If TxtDescription.Text.Trim = "" Then
                msgError += res.GetString("TlyRackTypesDescriptionAlert") + vbLf
                verify = False
            End If

            If TxtCode.Text.Trim = "" Then
                msgError += res.GetString("TlRackTypeCodeAlert") + vbLf
                verify = False
            Else
                Dim Codes = ServiceMaintenance.TlyRackTypesGetByCode(TxtCode.Text.Trim)
                If Codes.Count > 0 Then
                    If Action = ActionForm.CREAR Then
                        msgError += res.GetString("TlyRackTypesCodeDuplicatedAlert") + vbLf
                        verify = False
                    Else
                        ' Example: when editing the record with RCT_ID 7, a lookup returning one
                        ' row with RCT_ID 7 gives 0 and passes; one row with RCT_ID 9, or any two
                        ' rows, gives 1 and marks the code as duplicated.
                        Dim res_ = If(Action = ActionForm.EDITAR AndAlso (Codes.Count > 1 OrElse Codes(0).RCT_ID <> o.RCT_ID), 1, 0)
                        If res_ Then
                            msgError += res.GetString("TlyRackTypesCodeDuplicatedAlert") + vbLf
                            verify = False
                        End If
                    End If
                End If
            End If

            ' Blocks saving when the selected state's CODE is empty.
            If CmbState.SelectedValue = "" Then
                msgError += res.GetString("TlyTypeRacksStateAlert") + vbLf
                verify = False
            End If

            If verify = False Then
                MessageBox.Show(msgError, res.GetString("TlyRackTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return verify
    End Function

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order is validate, confirm, save, report success, then set DialogResult.OK. An exception
    ''' from Save escapes before DialogResult is set, so the form stays open.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim confirmed As Boolean = ValidateForm()
        If confirmed = True Then

            Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Dim str_msg As String = IIf(Action = ActionForm.CREAR, res.GetString("TlyRackTypesMsgBoxConfirm1Alert"), res.GetString("TlyRackTypesMsgBoxConfirm2Alert"))
                confirmed = MessageBox.Show(str_msg, res.GetString("TlyRackTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                If confirmed = True Then
                    Save()
                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(res.GetString("TlyRackTypesCreatedAlert"), res.GetString("TlyRackTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.EDITAR
                            MessageBox.Show(res.GetString("TlyRackTypesEditedAlert"), res.GetString("TlyRackTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Starts the asynchronous state load first, then sets the mode-specific titles.
    ''' </summary>
    Private Sub CreateEditTlyRackTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartWorker1()
        LoadValuesForms()
    End Sub

End Class
