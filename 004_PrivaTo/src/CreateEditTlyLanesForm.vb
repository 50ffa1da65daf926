' A dialog that creates a lane or edits an existing one for the depot in the security context. On
' load, a background worker fetches lane types, state types and the depot's sections. Its
' completion handler binds them to the three combo boxes and, when editing, fills the controls
' from the passed view row. Saving first validates every field, including a per-section check for
' a duplicate code through the service. It then asks for confirmation, copies the control values
' into a TLY_LANES entity and calls create or update with the user name. Each method that needs
' labels or messages opens its own resx resource set.
Imports System.Resources
Imports System.Drawing.Imaging
Imports FensaLia
Public Class CreateEditTlyLanesForm
    ''' <summary>
    ''' Supplies the depot ID and name when loading and the user name passed to create and update.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    ''' <summary>
    ''' Chooses create or edit behaviour in the constructor, loading, validation and saving.
    ''' </summary>
    Private Action As Util.ActionForm
    ''' <summary>
    ''' Holds an empty view row when creating and the caller's row when editing; LoadData and
    ''' StateInactive read from it.
    ''' </summary>
    Public o As VLY_LANES_VO1
    ''' <summary>
    ''' Entity sent to the service; LoadData is the only place that sets its LAN_ID, so the edit
    ''' duplicate check and the update both depend on LoadData having run.
    ''' </summary>
    Private oLane As TLY_LANES


    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private LaneTypes As List(Of TLY_LANE_TYPES_VL)
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)

    ''' <summary>
    ''' SetResources must follow InitializeComponent because it writes to the designer's controls;
    ''' if Action is neither CREAR nor EDITAR, o stays Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional ByVal _o As VLY_LANES_VO1 = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()
        oLane = New TLY_LANES

        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VLY_LANES_VO1
            Case Util.ActionForm.EDITAR
                o = _o
        End Select
    End Sub

    ''' <summary>
    ''' Skipping while the worker is busy prevents the exception RunWorkerAsync raises when it is
    ''' called on a running BackgroundWorker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and only fills the three lists without touching any control; a
    ''' rethrown exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim depotId As Long = ctx.Depot.DPT_ID
            LaneTypes = ServiceMaintenance.TlyLaneTypesGetCList()
            StateTypes = ServiceMaintenance.TlyStateTypes()
            Sections = ServiceMaintenance.TlySectionsGetCList(depotId, Util.StateMaintenance.I.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes and rethrows any worker error here; the controls are bound only
    ''' on this path.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            CmbSection.SelectedIndex = 0


            CmbType.DataSource = LaneTypes.ToArray
            CmbType.DisplayMember = "DESCRIPTION"
            CmbType.ValueMember = "CODE"
            CmbType.SelectedIndex = 0


            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0
            ' Editing values are applied only after binding, because SelectedValue can match an
            ' item only once a data source is set.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' The description box receives focus whether binding succeeded or failed.
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        ' Copying the ID lets the update target this row and lets ValidateForm ignore a code match
        ' on the lane itself.
        oLane.LAN_ID = o.LAN_ID

        TxtDescription.Text = o.LAN_DESCRIPTION
        ' The section is selected only when its state differs from the value that was also passed
        ' when fetching sections; otherwise the combo keeps its first item.
        If (o.SEC_STATE <> Util.StateMaintenance.I.ToString) Then CmbSection.SelectedValue = o.LAN_SECTION_ID
        TxtCode.Text = o.LAN_CODE
        CmbType.SelectedValue = o.LAN_TYPE
        TxtOrder.Text = CInt(o.LAN_ORDER)
        CmbState.SelectedValue = o.LAN_STATE
        StateInactive()
    End Sub

    ''' <summary>
    ''' Adds one line each for the section and the depot when their state equals StateMaintenance.I,
    ''' then shows them together in one information box; the form stays editable either way.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim validate As Boolean = True
            Dim msg As String = ""
            Using ElRm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)


                If o.SEC_STATE = Util.StateMaintenance.I.ToString Then
                    msg += ElRm.GetString("TlySectionsStateInactiveAlert") + " [" + o.SEC_DESCRIPTION + "]." + vbLf
                    validate = False
                End If

                If o.DPT_STATE = Util.StateMaintenance.I.ToString Then
                    msg += ElRm.GetString("TmtDepotsStateInactiveAlert") + " [" + o.DPT_NAME + "]." + vbLf
                    validate = False
                End If

                If Not validate Then
                    MessageBox.Show(msg, ElRm.GetString("TlySectionsMsgBoxConfirmAlert"), _
                          MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form's Name rather than its caption; LoadValuesForms sets the caption later.
    ''' </summary>
    Private Sub SetResources()
        Using ElRM As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Name = ElRM.GetString("TlyLanesNameFrm")
            BtnSave.Text = ElRM.GetString("AppSaveBtn")
            BtnClose.Text = ElRM.GetString("AppCloseBtn")
            LblDescription.Text = ElRM.GetString("TlySectionsDescriptionLbl")
            LblSection.Text = ElRM.GetString("TlySectionsNameLbl")
            LblCode.Text = ElRM.GetString("TlyLanesCodeLbl")
            LblType.Text = ElRM.GetString("TlyLanesTypeLbl")
            LbOrder.Text = ElRM.GetString("TlyLanesOrderLbl")
            LblDepot.Text = ElRM.GetString("TmtDepotNameLbl")
            LblState.Text = ElRM.GetString("TlyLanesStateLbl")
            LblPathMenu.Text = ElRM.GetString("TlyLanesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Shows the context depot's name and picks the create or edit title for both the caption and
    ''' the title label.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            Using ElRm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = ElRm.GetString("TlyLanesTitleCreateLbl")
                        LblTitle.Text = ElRm.GetString("TlyLanesTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = ElRm.GetString("TlyLanesTitleEditLbl")
                        LblTitle.Text = ElRm.GetString("TlyLanesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub CreateEditTlyLanesForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The worker returns immediately, so LoadValuesForms runs before the combos are
            ' filled.
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs every check and gathers all failure messages into one box instead of stopping at the
    ''' first failure; returns False if any check failed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim validate As Boolean = True
        Dim msg As String = ""
        Using ElRm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            If (TxtDescription.Text.Trim = "") Then
                msg += ElRm.GetString("TlyLanesDescriptionAlert") + vbLf
                validate = False
            End If
            ' The comparison of SelectedValue with the string "0" is late-bound.
            If CmbSection.SelectedValue = "0" Then
                msg += ElRm.GetString("TlyLanesSectionAlert") + vbLf
                validate = False
            End If
            If TxtCode.Text.Trim = "" Then
                msg += ElRm.GetString("TlyLanesCodeAlert") + vbLf
                validate = False
            Else
                ' Checks the service for the trimmed code in the selected section. When creating,
                ' any match fails. When editing, only a match with another LAN_ID fails: editing
                ' lane 12 and finding lane 12 passes, but finding lane 15 fails.
                If (TxtCode.Text.Trim <> "" AndAlso _
                        CmbSection.SelectedValue IsNot Nothing) Then
                    Dim oBD As TLY_LANES
                    oBD = ServiceMaintenance.TlyLanesGetByCodeAndSection(CmbSection.SelectedValue, TxtCode.Text.Trim)
                    If oBD IsNot Nothing Then
                        If Action = Util.ActionForm.CREAR Then
                            msg += ElRm.GetString("TlyLanesCodeDuplicatedAlert") + vbLf
                            validate = False
                        ElseIf Action = Util.ActionForm.EDITAR AndAlso _
                               oBD.LAN_ID <> oLane.LAN_ID Then
                            msg += ElRm.GetString("TlyLanesCodeDuplicatedAlert") + vbLf
                            validate = False
                        End If
                    End If
                End If
            End If

            If CmbType.SelectedValue = "" Then
                msg += ElRm.GetString("TlyLanesTypeAlert") + vbLf
                validate = False
            End If


            If (TxtOrder.Text.Trim = "") Then
                msg += ElRm.GetString("TlyLanesOrderAlert") + vbLf
                validate = False
            Else
                ' CShort rejects non-numeric text and values outside -32768..32767, so "40000"
                ' adds the order message.
                Try
                    Dim OrderValue As Short = CShort(TxtOrder.Text)
                Catch ex As Exception
                    msg += ElRm.GetString("TlyLanesOrderAlert") + vbLf
                    validate = False
                End Try
            End If

            If CmbState.SelectedValue = "" Then
                msg += ElRm.GetString("TlyLanesStateAlert") + vbLf
                validate = False
            End If

            ' The message box appears only when at least one check failed.
            If Not validate Then
                MessageBox.Show(msg, ElRm.GetString("TlyLaneMsgBoxNotValidAlert"), _
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return validate
    End Function

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Dim validate As Boolean = ValidateForm()
        If validate Then
            Using ElRm As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls before choosing the create or edit
                ' confirmation text.
                Dim msg As String = IIf(Action = Util.ActionForm.CREAR, ElRm.GetString("TlyLanesMsgBoxConfirm1Alert"),
                                        ElRm.GetString("TlyLanesMsgBoxConfirm2Alert"))

                Dim result As DialogResult = MessageBox.Show(msg, ElRm.GetString("TlySectionsMsgBoxConfirmAlert"), _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                ' Any exception from Save leaves this handler before the success message, so the
                ' form stays open.
                If result = System.Windows.Forms.DialogResult.Yes Then
                    Save()

                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(ElRm.GetString("TlyLanesCreatedAlert"), ElRm.GetString("TlyLanesMsgBoxConfirmAlert"), _
                                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(ElRm.GetString("TlyLanesEditedAlert"), ElRm.GetString("TlyLanesMsgBoxConfirmAlert"), _
                                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Returns OK to a caller that showed this form as a dialog, signalling that a
                    ' row was written.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Copies the controls into oLane. The description is stored untrimmed while the code is
    ''' trimmed, matching the duplicate check. LAN_ORDER is converted from text that ValidateForm
    ''' has already parsed as a Short.
    ''' </summary>
    Private Sub Save()
        Try

            oLane.LAN_DESCRIPTION = TxtDescription.Text
            oLane.LAN_SECTION_ID = CmbSection.SelectedValue


            oLane.LAN_CODE = TxtCode.Text.Trim
            oLane.LAN_TYPE = CmbType.SelectedValue
            oLane.LAN_ORDER = TxtOrder.Text
            oLane.LAN_STATE = CmbState.SelectedValue
            Select Case Action
                Case Util.ActionForm.CREAR
                    ServiceMaintenance.TlyLanesCreate(oLane, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TlyLanesUpdate(oLane, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub TxtOrder_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrder.KeyPress
        Try
            ' When TxtOnlyNumber returns True, the key is marked handled and the character is
            ' discarded.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

   
End Class
