' Creates or edits a TIN_UOMS record for the current owner in a Windows Forms dialog, with the
' action passed to the constructor deciding each create-or-edit branch. On load, a background
' worker fetches state types and UOM types from the maintenance service. When it completes, the
' two combo boxes are bound and, in edit mode, the fields are filled from the VIN_UOMS_VO1 that
' was passed in. Saving validates the input, including a code uniqueness check through the
' service, and asks for confirmation. It then copies upper-cased values into the shared TIN_UOMS
' object, calls create or update, and closes the form with DialogResult.OK.
Imports System.ComponentModel
Imports System.Resources
Imports FensaLia

Public Class CreateEditTinUomsForm

    Dim ctx As SecurityContext
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Dim Action As Util.ActionForm

    ''' <summary>
    ''' The entity written by Save. Its UOM_ID is set only in LoadData, so in create mode it keeps
    ''' its default value, and in edit mode it names both the row to update and the row that the
    ''' duplicate-code check skips.
    ''' </summary>
    Public o As TIN_UOMS
    Public oVinUoms As VIN_UOMS_VO1

    Dim WithEvents BackgroundWorker1 As New BackgroundWorker

    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)
    Dim UomTypes As List(Of TMT_UOM_TYPES_VL)

    ''' <summary>
    ''' CREAR ignores _o and starts from an empty view object, and EDITAR keeps _o; any other action
    ''' leaves oVinUoms as Nothing.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional _o As VIN_UOMS_VO1 = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()

        o = New TIN_UOMS

        Select Case Action
            Case Util.ActionForm.CREAR
                oVinUoms = New VIN_UOMS_VO1
            Case Util.ActionForm.EDITAR
                oVinUoms = _o
        End Select


    End Sub

    ' Start the background worker
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a repeated call is ignored
        ' instead.
        If Me.BackgroundWorker1.IsBusy Then
            ' is still going, can't start again.
        Else
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it only fills the two lists and touches no controls; the rethrow
    ''' lets the exception reach RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = Me.ServiceMaintenance.TlyStateTypes
            UomTypes = Me.ServiceMaintenance.TmtUomTypesGetCList
        Catch ex As Exception
            ''SE PROPAGA PARA QUE LLEGUE EN e.Error
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. On error it shows the message and returns, leaving both combos
    ''' unbound and, in edit mode, the fields empty.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Me.CmbState.DataSource = StateTypes.ToArray()
            Me.CmbState.DisplayMember = "DESCRIPTION"
            Me.CmbState.ValueMember = "CODE"
            ' Setting SelectedIndex to 0 throws if the service returned an empty list.
            Me.CmbState.SelectedIndex = 0

            Me.CmbUomType.DataSource = UomTypes.ToArray()
            Me.CmbUomType.DisplayMember = "UOT_NAME"
            Me.CmbUomType.ValueMember = "UOT_ID"
            Me.CmbUomType.SelectedIndex = 0

            ' LoadData must come after binding, because SelectedValue can only match values
            ' already present in the bound ValueMember column.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub LoadData()

        ' Copying the id into o lets Save update the right row and lets ValidateForm tell this
        ' record apart from a real duplicate.
        Me.o.UOM_ID = Me.oVinUoms.UOM_ID

        Me.LblOwnerValue.Text = ctx.Owner.OWN_NAME

        Me.TxtDescription.Text = oVinUoms.UOM_DESCRIPTION
        Me.TxtCode.Text = oVinUoms.UOM_CODE

        Me.CmbUomType.SelectedValue = oVinUoms.UOM_TYPE_ID

        Me.CmbState.SelectedValue = oVinUoms.UOM_STATE

    End Sub

    Private Sub SetResources()
        ' Me.Name is set here rather than Me.Text; the visible title is set later in
        ' LoadValuesForms.
        Using res = New ResXResourceSet(My.Resources.langFile)
            Me.Name = res.GetString("TinUomsNameFrm")

            BtnSave.Text = res.GetString("AppSaveBtn")
            BtnClose.Text = res.GetString("AppCloseBtn")

            LblOwner.Text = res.GetString("TmtOwnersNameLbl")

            LblDescription.Text = res.GetString("TinUomsDescriptionLbl")
            LblState.Text = res.GetString("TinUomsStateLbl")
            LblCode.Text = res.GetString("TinUomsCodeLbl")
            LblUomType.Text = res.GetString("TinUomsTypeLbl")

            LblPathMenu.Text = res.GetString("TlyLanesPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Gathers every failed rule into one message, one line each, shows it once, and returns False
    ''' if any rule failed.
    ''' </summary>
    Function ValidateForm() As Boolean
        Dim r As Boolean = True
        Dim msg As String = ""
        Using res = New ResXResourceSet(My.Resources.langFile)

            If Me.TxtDescription.Text.Trim = "" Then
                msg = msg + res.GetString("TinUomsDescriptionAlert") + ControlChars.Lf
                r = False

            Else
                ' The lookup runs only when the description is filled in, and it uses the
                ' untrimmed code. In edit mode, a hit with the same UOM_ID as o is the record
                ' itself and is accepted, while a hit with another id is a duplicate; in create
                ' mode any hit is a duplicate.
                Dim _oUom As TIN_UOMS = Me.ServiceMaintenance.TinUomsGetByCode(ctx.Owner.OWN_ID, Me.TxtCode.Text)
                If _oUom IsNot Nothing Then
                    If Me.Action = Util.ActionForm.CREAR Then
                        msg = msg + res.GetString("TinUomsCodeDuplicatedAlert") + ControlChars.Lf
                        r = False
                    ElseIf Me.Action = Util.ActionForm.EDITAR Then
                        If _oUom.UOM_ID <> Me.o.UOM_ID Then
                            msg = msg + res.GetString("TinUomsCodeDuplicatedAlert") + ControlChars.Lf
                            r = False
                        End If
                    End If
                End If
            End If

            If Me.TxtCode.Text.Trim = "" Then
                msg = msg + res.GetString("TinUomsCodeAlert") + ControlChars.Lf
                r = False

            End If

            If Me.CmbUomType.SelectedValue = "0" Then
                msg = msg + res.GetString("TmtUomsTypeAlert") + ControlChars.Lf
                r = False
            End If

            If Me.CmbState.SelectedValue = "" Then
                msg = msg + res.GetString("TinUomsStateAlert") + ControlChars.Lf
                r = False

            End If

            If Not r Then
                MessageBox.Show(msg, res.GetString("TinUomsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return r
    End Function

    ''' <summary>
    ''' Description and code are upper-cased but not trimmed. Exceptions propagate to BtnSave_Click,
    ''' which does not catch them, so the success message and the close are then skipped.
    ''' </summary>
    Private Sub Save()
        Try
            Me.o.UOM_DESCRIPTION = Me.TxtDescription.Text.ToUpper
            Me.o.UOM_OWNER_ID = ctx.Owner.OWN_ID
            Me.o.UOM_CODE = Me.TxtCode.Text.ToUpper
            Me.o.UOM_TYPE_ID = Me.CmbUomType.SelectedValue
            Me.o.UOM_STATE = Me.CmbState.SelectedValue

            Select Case Action
                Case Util.ActionForm.CREAR
                    Me.ServiceMaintenance.TinUomsCreate(Me.o, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    Me.ServiceMaintenance.TinUomsUpdate(Me.o, ctx.UserName)
            End Select


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Dim bAction As Boolean = ValidateForm()
        If bAction Then
            Using res = New ResXResourceSet(My.Resources.langFile)

                ' IIf evaluates both resource lookups and then picks the create or edit prompt by
                ' action.
                Dim strQuestion As String = CStr(IIf(Action = Util.ActionForm.CREAR, res.GetString("TinUomsMsgBoxConfirm1Alert"), res.GetString("TinUomsMsgBoxConfirm2Alert")))
                bAction = MessageBox.Show(strQuestion, res.GetString("TinUomsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                If bAction Then
                    Save()
                    Select Case Action

                        Case Util.ActionForm.CREAR
                            MessageBox.Show(res.GetString("TinUomsCreatedAlert"), res.GetString("TmtItemsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(res.GetString("TinUomsEditedAlert"), res.GetString("TmtItemsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' OK tells the caller that a record was saved; closing through BtnClose leaves
                    ' DialogResult unset.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If

    End Sub

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            Using res = New ResXResourceSet(My.Resources.langFile)

                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = res.GetString("TinUomsTitleCreateLbl")
                        LblTitle.Text = res.GetString("TinUomsTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = res.GetString("TinUomsTitleEditLbl")
                        LblTitle.Text = res.GetString("TinUomsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The worker starts before the title and owner label are set, so the lookups run meanwhile and
    ''' the combos fill only when it completes.
    ''' </summary>
    Private Sub CreateEditTinUomsForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.StartWorker1()
        LoadValuesForms()
    End Sub

End Class
