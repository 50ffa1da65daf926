' Creates or edits one lane record through a dialog form. The constructor fixes the mode and, when
' editing, copies the passed row into o. On Load a BackgroundWorker fetches lane types, state
' types and the depot's sections. Its completion handler binds the three combo boxes and only then
' fills the controls from o, since the selected values need bound lists. Saving runs ValidateForm,
' asks for confirmation, copies the controls into oLane and calls the service's create or update
' with the user name, with oLane's LAN_ID taken from o when editing.
Imports System.Resources
Imports PrivaTo.ServiceMaintenance
Imports PrivaTo.TallyEntities
Imports PrivaTo.Util
Imports FensaLia

Public Class CreateEditTlyLanesForm_Mod


    ''' <summary>
    ''' SetResources runs after InitializeComponent so the designer's controls exist. In edit mode
    ''' Row must hold every column read below, or the DataRow indexer throws.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As ActionForm, Optional Row As DataRow = Nothing)
        MyBase.New()
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        Me.Action = Action
        SetResources()
        ' oLane starts empty in both modes. LoadData gives it the edited lane's ID, and Save fills
        ' the rest from the controls.
        oLane = New TLY_LANES
        Select Case Action
            Case ActionForm.CREAR
                o = New VLY_LANES_VO1
            Case ActionForm.EDITAR
                o = New VLY_LANES_VO1 With {
                    .DPT_CODE = _Row("DPT_CODE"),
                    .DPT_ID = _Row("DPT_ID"),
                    .DPT_NAME = _Row("DPT_NAME"),
                    .DPT_STATE = _Row("DPT_STATE"),
                    .LAN_CODE = _Row("LAN_CODE"),
                    .LAN_DESCRIPTION = _Row("LAN_DESCRIPTION"),
                    .LAN_ID = _Row("LAN_ID"),
                    .LAN_ORDER = _Row("LAN_ORDER"),
                    .LAN_SECTION_ID = _Row("LAN_SECTION_ID"),
                    .LAN_STATE = _Row("LAN_STATE"),
                    .SEC_CODE = _Row("SEC_CODE"),
                    .SEC_DESCRIPTION = _Row("SEC_DESCRIPTION"),
                    .SEC_ORDER = _Row("SEC_ORDER"),
                    .SEC_STATE = _Row("SEC_STATE"),
                    .SEC_TYPE = _Row("SEC_TYPE")
                }
                ' The row holds the lane type's code, which CmbType selects by; a lane without a
                ' type selects the combo's first item.
                o.LAN_TYPE = _Row("LAN_TYPE").ToString
        End Select

    End Sub

    Private _Row As DataRow = Nothing
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New PrivaTo.ServiceMaintenance()
    Private Action As Util.ActionForm
    ''' <summary>
    ''' In create mode it holds only default values. In edit mode it carries the row's values into
    ''' LoadData and StateInactive.
    ''' </summary>
    Public o As VLY_LANES_VO1
    Private oLane As TLY_LANES

    Private WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' These lists are filled by the worker thread and read only in RunWorkerCompleted, which runs
    ''' after DoWork has finished.
    ''' </summary>
    Dim LaneTypes As List(Of TLY_LANE_TYPES_VL)
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)
    Dim Sections As List(Of TLY_SECTIONS_VL)

    ''' <summary>
    ''' Calls made while a load is still running are ignored. RunWorkerAsync would throw
    ''' InvalidOperationException on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so the lists are only bound in RunWorkerCompleted. Any exception is
    ''' passed on to RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The depot comes from the security context, so only the current depot's sections are
            ' fetched, filtered by the StateMaintenance.I value.
            Dim DepotId As Long = ctx.Depot.DPT_ID
            LaneTypes = ServiceMaintenance.TlyLaneTypesGetCList()
            StateTypes = ServiceMaintenance.TlyStateTypes()
            Sections = ServiceMaintenance.TlySectionsGetCList(DepotId, Util.StateMaintenance.I.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' After a failed load the message is shown and the combos stay unbound. The Finally
            ' block still focuses the description box.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' SelectedIndex 0 gives each combo a selection, which LoadData then replaces for an
            ' edited lane.
            CmbSection.SelectedIndex = 0

            CmbType.DataSource = LaneTypes.ToArray
            CmbType.DisplayMember = "DESCRIPTION"
            CmbType.ValueMember = "CODE"
            CmbType.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' LoadData must follow the bindings, because SelectedValue can only match items
            ' already in the lists.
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
        ' Copying LAN_ID here gives oLane the identity passed to the update call and compared in
        ' the duplicate-code check of ValidateForm.
        oLane.LAN_ID = o.LAN_ID
        TxtDescription.Text = o.LAN_DESCRIPTION
        ' The lane's section is preselected only when its state differs from StateMaintenance.I.
        ' Otherwise the first bound section stays selected.
        If Not o.SEC_STATE = Util.StateMaintenance.I.ToString Then CmbSection.SelectedValue = o.LAN_SECTION_ID
        TxtCode.Text = o.LAN_CODE
        CmbType.SelectedValue = o.LAN_TYPE
        TxtOrder.Text = o.LAN_ORDER
        CmbState.SelectedValue = o.LAN_STATE
        StateInactive()
    End Sub

    Private Sub StateInactive()
        Try
            Dim Allow As Boolean = True
            Dim msg As String = ""
            Using _ResXResource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                If o.SEC_STATE = Util.StateMaintenance.I.ToString Then
                    msg += _ResXResource.GetString("TlySectionsStateInactiveAlert") & " [" & o.SEC_DESCRIPTION & "]." & vbLf
                    Allow = False
                End If
                If o.DPT_STATE = Util.StateMaintenance.I.ToString Then
                    msg += _ResXResource.GetString("TmtDepotsStateInactiveAlert") & " [" & o.DPT_NAME & "]." & vbLf
                    Allow = False
                End If
                If Not Allow Then MessageBox.Show(msg, _ResXResource.GetString("TlySectionsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed captions once, at construction. The window title set here is replaced in
    ''' LoadValuesForms for CREAR and EDITAR.
    ''' </summary>
    Private Sub SetResources()
        Using _ResXResource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = _ResXResource.GetString("TlyLanesNameFrm")
            BtnSave.Text = _ResXResource.GetString("AppSaveBtn")
            BtnClose.Text = _ResXResource.GetString("AppCloseBtn")
            LblDescription.Text = _ResXResource.GetString("TlySectionsDescriptionLbl")
            LblSection.Text = _ResXResource.GetString("TlySectionsNameLbl")
            LblCode.Text = _ResXResource.GetString("TlyLanesCodeLbl")
            LblType.Text = _ResXResource.GetString("TlyLanesTypeLbl")
            LbOrder.Text = _ResXResource.GetString("TlyLanesOrderLbl")
            LblDepot.Text = _ResXResource.GetString("TmtDepotNameLbl")
            LblState.Text = _ResXResource.GetString("TlyLanesStateLbl")
            LblPathMenu.Text = _ResXResource.GetString("TlyLanesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs on Load after StartWorker1 has returned, so the depot name and the title for the mode
    ''' appear while the lists are still loading. Any other action keeps the caption from
    ''' SetResources.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Using _ResXResource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Text = _ResXResource.GetString("TlyLanesTitleCreateLbl")
                        LblTitle.Text = _ResXResource.GetString("TlyLanesTitleCreateLbl")
                    Case ActionForm.EDITAR
                        Text = _ResXResource.GetString("TlyLanesTitleEditLbl")
                        LblTitle.Text = _ResXResource.GetString("TlyLanesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub CreateEditTlyLanesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' StartWorker1 returns at once. The combos are filled later on the UI thread, when the
            ' worker completes.
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The function's name holds the result. It starts True and any failed check sets it False.
    ''' Every check still runs, so the single message box lists all problems at once.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ValidateForm = True
        Dim msg As String = ""
        Using _ResXResource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            '
            If TxtDescription.Text.Trim = "" Then
                msg &= _ResXResource.GetString("TlyLanesDescriptionAlert") & vbLf
                ValidateForm = False
            End If
            '
            If CmbSection.SelectedValue = "0" Then
                msg &= _ResXResource.GetString("TlyLanesSectionAlert") & vbLf
                ValidateForm = False
            End If
            '
            If TxtCode.Text.Trim = "" Then
                msg &= _ResXResource.GetString("TlyLanesCodeAlert") & vbLf
                ValidateForm = False
            Else
                '
                If TxtCode.Text.Trim = "" OrElse CmbSection.SelectedValue Is Nothing Then
                Else
                    ' The lookup uses the trimmed code within the selected section. A code made
                    ' only of spaces is already rejected by the empty check above.
                    Dim _L As TLY_LANES = ServiceMaintenance.TlyLanesGetByCodeAndSection(CmbSection.SelectedValue, TxtCode.Text.Trim)
                    ' When creating, any lane found with this code in the section is a duplicate.
                    ' When editing, only a different lane counts: editing lane 7 and finding lane
                    ' 7 passes, while finding lane 9 fails.
                    If Not _L Is Nothing Then
                        If Action = ActionForm.CREAR Then
                            msg &= _ResXResource.GetString("TlyLanesCodeDuplicatedAlert") & vbLf
                            ValidateForm = False
                        Else
                            If Action = ActionForm.EDITAR Then
                                If Not _L.LAN_ID = oLane.LAN_ID Then
                                    msg &= _ResXResource.GetString("TlyLanesCodeDuplicatedAlert") & vbLf
                                    ValidateForm = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            '
            If CmbType.SelectedValue = "" Then
                msg &= _ResXResource.GetString("TlyLanesTypeAlert") & vbLf
                ValidateForm = False
            End If
            '
            If TxtOrder.Text.Trim = "" Then
                msg &= _ResXResource.GetString("TlyLanesOrderAlert") & vbLf
                ValidateForm = False
            Else
                Try
                    ' CShort rejects text that isn't a number or that lies outside -32768 to
                    ' 32767, so "40000" is reported with the same alert as an empty order.
                    Dim OrderValue As Short = CShort(TxtOrder.Text)
                Catch ex As Exception
                    msg &= _ResXResource.GetString("TlyLanesOrderAlert") & vbLf
                    ValidateForm = False
                End Try
            End If
            '
            If CmbState.SelectedValue = "" Then
                msg &= _ResXResource.GetString("TlyLanesStateAlert") & vbLf
                ValidateForm = False
            End If
            '
            If Not ValidateForm Then MessageBox.Show(msg, _ResXResource.GetString("TlyLaneMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Using
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using _ResXResource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls and uses the first wording only for CREAR,
                ' the second for any other action.
                Dim msg As String = CStr(IIf(Action = Util.ActionForm.CREAR, _ResXResource.GetString("TlyLanesMsgBoxConfirm1Alert"), _ResXResource.GetString("TlyLanesMsgBoxConfirm2Alert")))
                If MessageBox.Show(msg, _ResXResource.GetString("TlySectionsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' If Save throws, the exception leaves this handler before the success
                    ' message, the DialogResult and Close.
                    Save()
                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(_ResXResource.GetString("TlyLanesCreatedAlert"), _ResXResource.GetString("TlyLanesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.EDITAR
                            MessageBox.Show(_ResXResource.GetString("TlyLanesEditedAlert"), _ResXResource.GetString("TlyLanesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting DialogResult to OK lets a caller that opened the form with
                    ' ShowDialog see that the lane was saved.
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Reads every value from the controls at save time and trims only the code, so the stored code
    ''' is the one ValidateForm looked up, while the description is stored as typed. The CShort
    ''' conversion matches the one ValidateForm already accepted for the same text.
    ''' </summary>
    Private Sub Save()
        Try
            oLane.LAN_DESCRIPTION = TxtDescription.Text
            oLane.LAN_SECTION_ID = CmbSection.SelectedValue
            oLane.LAN_CODE = TxtCode.Text.Trim
            oLane.LAN_TYPE = CmbType.SelectedValue
            oLane.LAN_ORDER = CShort(TxtOrder.Text)
            oLane.LAN_STATE = CmbState.SelectedValue
            Select Case Action
                Case ActionForm.CREAR
                    ServiceMaintenance.TlyLanesCreate(oLane, ctx.UserName)
                Case ActionForm.EDITAR
                    ServiceMaintenance.TlyLanesUpdate(oLane, ctx.UserName)
            End Select
        Catch
            Throw
        End Try
    End Sub

    Private Sub TxtOrder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrder.KeyPress
        Try
            ' When TxtOnlyNumber returns True, the key press is marked handled and the character
            ' does not reach the box.
            e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
