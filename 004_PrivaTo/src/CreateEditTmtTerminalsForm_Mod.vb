' Runs a dialog that creates or edits one terminal record belonging to a plant. On load it sets
' the captions, then fetches the terminal types on a background worker. When that finishes it
' fills the type list and, when editing, copies the row values given to the constructor into the
' controls and warns about an inactive plant or type. The plant is chosen through a separate
' search dialog and held in oPlant, which validation and saving both depend on. Saving validates
' first, asks for confirmation, calls the create or update service and closes with an OK result.
Imports System.ComponentModel
Imports TorreVo
Imports FensaLia
Imports Util

Public Class CreateEditTmtTerminalsForm_Mod

#Region "Properties"
    Dim ctx As SecurityContext
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    Dim Action As ActionForm
    ''' <summary>
    ''' Holds the values of the terminal being edited, copied from the row; when creating it stays
    ''' as a fresh, empty object.
    ''' </summary>
    Public o As VMT_TERMINALS_VO1
    ''' <summary>
    ''' Plant chosen for the terminal; Nothing means no plant is set, which ValidateForm rejects and
    ''' Save cannot handle.
    ''' </summary>
    Dim oPlant As TMT_PLANTS
    ''' <summary>
    ''' Record handed to the service on save; its TER_ID is only assigned in LoadData, so only edits
    ''' carry an existing id.
    ''' </summary>
    Public oTerminal As TMT_TERMINALS
    Dim FlatLoad As Boolean
    ''' <summary>
    ''' TerminalTypes is written on the worker thread in DoWork and only read afterwards in
    ''' RunWorkerCompleted.
    ''' </summary>
    Dim _Row As DataRow = Nothing, TerminalTypes As List(Of TMT_TERMINAL_TYPES_VL)

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

#End Region


#Region "Constructors"

    ''' <summary>
    ''' In edit mode Row must be supplied and contain every column read below; in create mode it is
    ''' ignored.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, Action As ActionForm, Optional ByVal Row As DataRow = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx

        Me.Action = Action
        _Row = Row

        ' Must run after InitializeComponent, because it sets the text of controls that the
        ' designer code creates.
        SetResources()

        oTerminal = New TMT_TERMINALS

        Select Case Action
            Case ActionForm.CREAR
                o = New VMT_TERMINALS_VO1()

            Case ActionForm.EDITAR
                o = New VMT_TERMINALS_VO1()
                o.TER_ID = _Row.Item("TER_ID")
                o.TER_NAME = _Row.Item("TER_NAME")
                o.TER_UID = _Row.Item("TER_UID")
                o.TER_IPADDRESS = _Row.Item("TER_IPADDRESS")
                o.TER_PLANT_ID = _Row.Item("TER_PLANT_ID")
                o.TER_TYPE_ID = _Row.Item("TER_TYPE_ID")
                o.PLT_NAME = _Row.Item("PLT_NAME")
                o.PLT_CODE = _Row.Item("PLT_CODE")
                o.PLT_STATE = _Row.Item("PLT_STATE")
                o.TTT_CODE = _Row.Item("TTT_CODE")
                o.TTT_NAME = _Row.Item("TTT_NAME")
                o.TTT_STATE = _Row.Item("TTT_STATE")
        End Select
    End Sub

#End Region

#Region "Methods"

    Public Sub StartWorker1()
        ' Calling RunWorkerAsync on a worker that is still running throws, so a second start
        ' request is simply dropped.
        If BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' An exception rethrown here is captured by the BackgroundWorker and reported as e.Error
        ' in RunWorkerCompleted instead of reaching the UI directly.
        Try
            ' Requests the terminal types using the string form of StateMaintenance.I as the
            ' filter.
            TerminalTypes = ServiceMaintenance.TmtTerminalTypesGetByCList(StateMaintenance.I.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread after the worker ends, so the combo box and the other controls can
        ' be touched here.
        Try
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                ' Returning from inside the Try still runs the Finally block, so the cursor is
                ' reset even when loading failed.
                Return
            End If
            CmbTerminalType.DataSource = TerminalTypes.ToArray()
            CmbTerminalType.DisplayMember = "TTT_NAME"
            CmbTerminalType.ValueMember = "TTT_ID"
            CmbTerminalType.SelectedIndex = 0

            ' Edit data is loaded only after the data source is bound, so that setting
            ' SelectedValue can find the matching type.
            If Action = ActionForm.EDITAR Then LoadData()
        Catch ex As Exception
            Throw
        Finally
            ' Reached on success, on error and on the early return alike, undoing the wait cursor
            ' set in the Load handler.
            FlatLoad = True
            TxtName.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LoadData()
        ' Gives the record sent to the update service the id of the terminal being edited.
        oTerminal.TER_ID = o.TER_ID
        ' The plant is fetched by id, making it the current selection, only when its state differs
        ' from StateMaintenance.I.
        If o.PLT_STATE <> StateMaintenance.I.ToString Then
            oPlant = ServiceMaintenance.TmtPlantsGetById(o.TER_PLANT_ID)
            LblPlantValue.Text = oPlant.PLT_NAME
        End If

        If o.TTT_STATE <> StateMaintenance.I.ToString Then
            CmbTerminalType.SelectedValue = o.TER_ID
        End If

        TxtName.Text = o.TER_NAME
        TxtUid.Text = o.TER_UID
        TxtIpAddress.Text = o.TER_IPADDRESS
        ' Selects the terminal's type by its id among the loaded types.
        CmbTerminalType.SelectedValue = o.TER_TYPE_ID
        StateInactive()
    End Sub

    ''' <summary>
    ''' Collects one line for an inactive type and one for an inactive plant, then shows them
    ''' together in a single information box; nothing appears when both are active.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim validation As Boolean = True
            Dim Message As String = ""
            Using resxlangFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                If o.TTT_STATE = StateMaintenance.I.ToString Then
                    Message += resxlangFile.GetString("TmtTerminalTypesStateInactiveAlert") & " [" & o.TTT_NAME & "]." & vbLf
                    validation = False
                End If
                If o.PLT_STATE = StateMaintenance.I.ToString Then
                    Message += resxlangFile.GetString("TmtPlantsStateInactiveAlert") & "[" & o.PLT_NAME & "]." & vbLf
                    validation = False
                End If
                If validation = False Then
                    MessageBox.Show(Message, resxlangFile.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetResources()
        Using resxlangFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

            Name = resxlangFile.GetString("TmtTerminalsPathMenuLbl")
            BtnSave.Text = resxlangFile.GetString("AppSaveBtn")
            BtnClose.Text = resxlangFile.GetString("AppCloseBtn")
            LblPlant.Text = resxlangFile.GetString("TmtPlantNameLbl")
            LblName.Text = resxlangFile.GetString("TmtTerminalNameLbl")
            LblUid.Text = resxlangFile.GetString("TmtTerminalsUidLbl")
            LblIpAddress.Text = resxlangFile.GetString("TmtTerminalsIpAddressLbl")
            LblTerminalType.Text = resxlangFile.GetString("TmtTerminalTypeNameLbl")
            LblPathMenu.Text = resxlangFile.GetString("TmtTerminalPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForms()
        Try
            Using resxlangFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Text = resxlangFile.GetString("TmtTerminalsTitleCreateLbl")
                        LblTitle.Text = resxlangFile.GetString("TmtTerminalsTitleCreateLbl")
                    Case ActionForm.EDITAR
                        Text = resxlangFile.GetString("TmtTerminalsTitleEditLbl")
                        LblTitle.Text = resxlangFile.GetString("TmtTerminalsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gathers every failing check into one message rather than stopping at the first, shows it
    ''' once, and returns whether all checks passed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim validation As Boolean = True, Message As String = ""
        Using resxlangFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            If oPlant Is Nothing Then
                Message += resxlangFile.GetString("TmtTerminalsPlantAlert") & vbLf
                validation = False
            End If
            If TxtName.Text.Trim = "" Then
                Message += resxlangFile.GetString("TmtTerminalsNameAlert") & vbLf
                validation = False
            ElseIf TxtName.Text.Trim <> "" And oPlant IsNot Nothing Then
                Dim Terminal As TMT_TERMINALS = ServiceMaintenance.TmtTermianlsGetByNameAndPlant(TxtName.Text, oPlant.PLT_ID)
                If Terminal IsNot Nothing Then
                    ' When creating, any terminal with this name in the plant is a conflict. When
                    ' editing, a match is allowed only if it is the same record: editing terminal
                    ' 7 and finding terminal 7 passes, while finding terminal 9 fails.
                    If Action = ActionForm.CREAR Then
                        Message += resxlangFile.GetString("TmtTerminalsNameDuplicatedAlert") & vbLf
                        validation = False
                    ElseIf Action = ActionForm.EDITAR And Terminal.TER_ID <> o.TER_ID Then
                        Message += resxlangFile.GetString("TmtTerminalsCodeDuplicatedAlert") & vbLf
                        validation = False
                    End If
                End If
            End If
            If TxtUid.Text.Trim = "" Then
                Message += resxlangFile.GetString("TmtTerminalsUidAlert") & vbLf
                validation = False
            End If
            ' A selected value of 0 counts as no terminal type chosen.
            If CmbTerminalType.SelectedValue = 0 Then
                Message += resxlangFile.GetString("TmtTerminalsTerminalTypeAlert") & vbLf
                validation = False
            End If
            If Not validation Then
                MessageBox.Show(Message, resxlangFile.GetString("TmtTerminalsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return validation
    End Function

    ''' <summary>
    ''' Assumes ValidateForm has already passed, since oPlant is dereferenced without a check.
    ''' </summary>
    Private Sub Save()
        Try
            oTerminal.TER_PLANT_ID = oPlant.PLT_ID
            ' The name is stored in upper case, while the duplicate check above searched with the
            ' text as typed.
            oTerminal.TER_NAME = TxtName.Text.ToUpper
            oTerminal.TER_UID = TxtUid.Text
            oTerminal.TER_IPADDRESS = TxtIpAddress.Text
            oTerminal.TER_TYPE_ID = CmbTerminalType.SelectedValue

            Select Case Action
                Case ActionForm.CREAR
                    ServiceMaintenance.TmtTerminalsCreate(oTerminal, ctx.UserName)
                Case ActionForm.EDITAR
                    ServiceMaintenance.TmtTerminalsUpdate(oTerminal, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' The order is validate, then confirm, then save. A failed validation or a No answer leaves
    ''' the form open with its data untouched.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then

            Using resxlangFile As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim ConfirmationMessage As String = IIf(Action = ActionForm.CREAR,
                                    resxlangFile.GetString("TmtTerminalsMsgBoxConfirm1Alert"),
                                    resxlangFile.GetString("TmtTerminalsMsgBoxConfirm2Alert"))
                If MessageBox.Show(ConfirmationMessage, resxlangFile.GetString("TmtTerminalsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(resxlangFile.GetString("TmtTerminalsCreatedAlert"), resxlangFile.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.EDITAR
                            MessageBox.Show(resxlangFile.GetString("TmtTerminalsEditedAlert"), resxlangFile.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting DialogResult to OK lets the caller of ShowDialog tell a completed
                    ' save from a plain close.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    Private Sub CreateEditTmtCitiesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The wait cursor stays on until the worker's completion handler resets it in its
            ' Finally block.
            Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "ShowChars"
    ''' <summary>
    ''' Both plant buttons are hidden first, then at most one is shown: 1 shows the pick button, 2
    ''' shows the clear button, and any other value leaves both hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try

            BtnPlants.Visible = False
            BtnPlantsSupr.Visible = False

            Select Case ActionShow
                Case 1
                    BtnPlants.Visible = True
                Case 2
                    BtnPlantsSupr.Visible = True
            End Select


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnPlants_Click(sender As Object, e As EventArgs) Handles BtnPlants.Click
        Try
            Dim SelectPlant As New FindTmtPlantsForm(ctx, ActionForm.CREAR, False)
            ' The dialog's result is kept as the selected plant, and the check below also requires
            ' that dialog's DialogResult to be OK.
            oPlant = SelectPlant.ShowDialog()
            ' On success the clear button replaces the pick button; otherwise the pick button is
            ' shown again.
            If oPlant IsNot Nothing AndAlso SelectPlant.DialogResult = Windows.Forms.DialogResult.OK Then
                LblPlantValue.Text = oPlant.PLT_NAME
                ShowCharBtns(2)
            Else : ShowCharBtns(1)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnPlantsSupr.Click
        ' Clearing the plant makes the next ValidateForm fail on the missing plant until another
        ' one is picked.
        oPlant = Nothing
        LblPlantValue.Text = ""
        ShowCharBtns(1)
    End Sub
#End Region

End Class
