' Provides a dialog that creates or edits one terminal record: its plant, name, UID, IP address
' and terminal type. The constructor fixes the mode and the source view record. Load sets the
' titles and starts a background worker that fetches the terminal types. When the worker
' completes, it binds the type combo and, in edit mode, copies the record into the controls. The
' plant comes from a lookup dialog and is held in oPlant, which both validation and Save depend
' on; saving validates, confirms, calls the maintenance service under the current user name and
' closes with DialogResult.OK.
Imports FensaLia

Public Class CreateEditTmtTerminalsForm

#Region "Variables"
    ''' <summary>
    ''' Only its UserName is used here, as the author passed to the create and update calls.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Action As Util.ActionForm
    ''' <summary>
    ''' View record behind the form: a fresh empty instance when creating, the caller's instance
    ''' when editing; LoadData and StateInactive read their values from it.
    ''' </summary>
    Public o As VMT_TERMINALS_VO1
    ''' <summary>
    ''' Selected plant, set by LoadData or by the plant lookup and cleared by the clear button;
    ''' ValidateForm rejects the form while it is Nothing, and Save dereferences it.
    ''' </summary>
    Dim oPlant As TMT_PLANTS
    ''' <summary>
    ''' Entity actually sent to the service; in edit mode LoadData copies TER_ID into it so the
    ''' update targets the existing row.
    ''' </summary>
    Public oTerminal As TMT_TERMINALS
    ''' <summary>
    ''' Set True in the Finally of the worker completion, so it becomes True even when loading the
    ''' types failed.
    ''' </summary>
    Dim FlatLoad As Boolean

#End Region
#Region "Init Form"
    ''' <summary>
    ''' SetResources runs before the mode switch; an Action other than CREAR or EDITAR leaves o as
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal Action As Util.ActionForm, Optional ByVal _o As VMT_TERMINALS_VO1 = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()
        oTerminal = New TMT_TERMINALS
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_TERMINALS_VO1
            Case Util.ActionForm.EDITAR
                o = _o
        End Select
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartWorker1()
        ' Calling RunWorkerAsync on a busy BackgroundWorker throws InvalidOperationException, so a
        ' second start is simply ignored.
        If BackgroundWorker1.IsBusy = True Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Dim TerminalTypes As List(Of TMT_TERMINAL_TYPES_VL)

    ''' <summary>
    ''' Runs off the UI thread, so it only stores the list; any exception rethrown here reaches
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            TerminalTypes = ServiceMaintenance.TmtTerminalTypesGetByCList(Util.StateMaintenance.I.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On failure the error is shown and the handler returns, but the Finally block still
            ' resets the cursor and sets FlatLoad.
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Return
            End If
            ' Binding must happen before LoadData so that setting SelectedValue can match an item;
            ' SelectedIndex = 0 needs at least one type in the list.
            CmbTerminalType.DataSource = TerminalTypes.ToArray
            CmbTerminalType.DisplayMember = "TTT_NAME"
            CmbTerminalType.ValueMember = "TTT_ID"
            CmbTerminalType.SelectedIndex = 0
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            FlatLoad = True
            TxtName.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LoadData()
        oTerminal.TER_ID = o.TER_ID
        ' The plant is fetched only when its state differs from StateMaintenance.I; otherwise
        ' oPlant stays Nothing and validation will ask for a plant.
        If o.PLT_STATE <> Util.StateMaintenance.I.ToString Then
            oPlant = ServiceMaintenance.TmtPlantsGetById(o.TER_PLANT_ID)
            LblPlantValue.Text = oPlant.PLT_NAME
        End If
        If o.TTT_STATE <> Util.StateMaintenance.I.ToString Then
            CmbTerminalType.SelectedValue = o.TER_ID
        End If
        TxtName.Text = o.TER_NAME
        TxtUid.Text = o.TER_UID
        TxtIpAddress.Text = o.TER_IPADDRESS
        ' Last assignment to SelectedValue, so the combo ends on the record's TER_TYPE_ID.
        CmbTerminalType.SelectedValue = o.TER_TYPE_ID
        ' Warnings come after the fields are filled, so the form is already populated when the
        ' message appears.
        StateInactive()
    End Sub

    ''' <summary>
    ''' Builds a single message naming the inactive terminal type and/or plant and shows it only
    ''' when at least one of the two matched.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim ban As Boolean = True
            Dim msjconf As String = ""
            Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If o.TTT_STATE = Util.StateMaintenance.I.ToString Then
                    msjconf = msjconf + lang.GetString("TmtTerminalTypesStateInactiveAlert") + " [" + o.TTT_NAME + "]." & vbLf
                    ban = False
                End If
                If o.PLT_STATE = Util.StateMaintenance.I.ToString Then
                    msjconf = msjconf + lang.GetString("TmtPlantsStateInactiveAlert") + "[" & o.PLT_NAME & "]." & vbLf
                    ban = False
                End If
                If (Not ban) Then
                    MessageBox.Show(msjconf, lang.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Localised captions come from the resource file on each call; the form's Name is also set
    ''' from it.
    ''' </summary>
    Private Sub SetResources()
        Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = lang.GetString("TmtTerminalsPathMenuLbl")
            BtnSave.Text = lang.GetString("AppSaveBtn")
            BtnClose.Text = lang.GetString("AppCloseBtn")

            LblPlant.Text = lang.GetString("TmtPlantNameLbl")
            LblName.Text = lang.GetString("TmtTerminalNameLbl")
            LblUid.Text = lang.GetString("TmtTerminalsUidLbl")
            LblIpAddress.Text = lang.GetString("TmtTerminalsIpAddressLbl")
            LblTerminalType.Text = lang.GetString("TmtTerminalTypeNameLbl")

            LblPathMenu.Text = lang.GetString("TmtTerminalPathMenuLbl")               'Path Menu

        End Using
    End Sub
    ''' <summary>
    ''' Window caption and header label share the same create or edit string.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action

                    Case Util.ActionForm.CREAR
                        Me.Text = lang.GetString("TmtTerminalsTitleCreateLbl")
                        LblTitle.Text = lang.GetString("TmtTerminalsTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = lang.GetString("TmtTerminalsTitleEditLbl")
                        LblTitle.Text = lang.GetString("TmtTerminalsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Control Event"
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

#End Region
#Region "Save Data"
    ''' <summary>
    ''' Checks every rule and collects all failures into one message instead of stopping at the
    ''' first; the return value is True only when nothing failed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim ban As Boolean = True
        Dim msjconf As String = ""

        Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
            If oPlant Is Nothing Then
                msjconf = msjconf + lang.GetString("TmtTerminalsPlantAlert") + vbLf
                ban = False
            End If
            If TxtName.Text.Trim = "" Then
                msjconf = msjconf + lang.GetString("TmtTerminalsNameAlert") + vbLf
                ban = False
            ElseIf TxtName.Text.Trim <> "" AndAlso oPlant IsNot Nothing Then
                Dim DBo As TMT_TERMINALS = ServiceMaintenance.TmtTermianlsGetByNameAndPlant(TxtName.Text, oPlant.PLT_ID)
                If DBo IsNot Nothing Then
                    ' Example: creating a terminal whose name already exists in the same plant
                    ' fails; editing fails only when the match has a different TER_ID, so the
                    ' record keeping its own name passes.
                    If Action = Util.ActionForm.CREAR Then
                        msjconf = msjconf + lang.GetString("TmtTerminalsNameDuplicatedAlert") + vbLf
                        ban = False
                    ElseIf Action = Util.ActionForm.EDITAR AndAlso DBo.TER_ID <> o.TER_ID Then
                        msjconf = msjconf + lang.GetString("TmtTerminalsCodeDuplicatedAlert") + vbLf
                        ban = False
                    End If
                End If
            End If
            If TxtUid.Text.Trim = "" Then
                msjconf = msjconf + lang.GetString("TmtTerminalsUidAlert") + vbLf
                ban = False
            End If
            ' A SelectedValue of 0 counts as no terminal type chosen.
            If CmbTerminalType.SelectedValue = 0 Then
                msjconf = msjconf + lang.GetString("TmtTerminalsTerminalTypeAlert") + vbLf
                ban = False
            End If


            If Not ban Then
                MessageBox.Show(msjconf, lang.GetString("TmtTerminalsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return ban
    End Function

    ''' <summary>
    ''' Relies on ValidateForm having run, since oPlant must not be Nothing; the name is stored in
    ''' upper case and the type id converted to Long.
    ''' </summary>
    Private Sub Save()
        Try

            oTerminal.TER_PLANT_ID = oPlant.PLT_ID
            oTerminal.TER_NAME = TxtName.Text.ToUpper
            oTerminal.TER_UID = TxtUid.Text
            oTerminal.TER_IPADDRESS = TxtIpAddress.Text
            oTerminal.TER_TYPE_ID = CLng(CmbTerminalType.SelectedValue)
            Select Case Action
                Case Util.ActionForm.CREAR
                    ServiceMaintenance.TmtTerminalsCreate(oTerminal, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TmtTerminalsUpdate(oTerminal, ctx.UserName)
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is saved unless validation passes and the user answers Yes; exceptions from Save
    ''' propagate out of this handler.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Dim msjConfirm As String = CStr(IIf(Action = Util.ActionForm.CREAR, lang.GetString("TmtTerminalsMsgBoxConfirm1Alert"), lang.GetString("TmtTerminalsMsgBoxConfirm2Alert")))
                If MessageBox.Show(msjConfirm, lang.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(lang.GetString("TmtTerminalsCreatedAlert"), lang.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(lang.GetString("TmtTerminalsEditedAlert"), lang.GetString("TmtTerminalsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting DialogResult to OK before closing lets the caller detect that a
                    ' record was written.
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End Using

        End If
    End Sub


#End Region

    ''' <summary>
    ''' The wait cursor set here is reset only in the worker's completion handler.
    ''' </summary>
    Private Sub CreateEditTmtCitiesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "PARA CONSULTAR DEPARTAMENTO POR PLANTAS"

    ''' <summary>
    ''' Mode 1 shows the plant search button and mode 2 shows the clear button; the two are never
    ''' visible together, and any other value hides both.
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
            ' The lookup's ShowDialog returns the chosen plant object, which is kept only together
            ' with an OK result for updating the label.
            Dim find As New FindTmtPlantsForm(ctx, Util.ActionForm.CREAR, False)
            oPlant = find.ShowDialog
            If oPlant IsNot Nothing AndAlso find.DialogResult = DialogResult.OK Then
                LblPlantValue.Text = oPlant.PLT_NAME

                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the plant makes ValidateForm fail until another plant is picked.
    ''' </summary>
    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnPlantsSupr.Click
        oPlant = Nothing
        LblPlantValue.Text = ""
        ShowCharBtns(1) 'Boton de Busqueda
    End Sub

#End Region

End Class
