' Creates or edits one outbound-type record for the owner and depot held in the security context.
' The constructor copies the passed row into the public object o when editing. On Load, a
' background worker fetches the state types while the labels and title are filled. When the worker
' completes, it binds the state combo and, for editing, fills the fields from o. Saving validates
' the fields, asks for confirmation, copies the fields back into o, calls the service's create or
' update, and closes with DialogResult OK.
Imports FensaLia
Imports Util

Public Class CreateEditTmtOutboundTypesForm_Mod
    Dim ctx As SecurityContext
    Dim _Row As DataRow = Nothing
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    Dim Action As Util.ActionForm

    ''' <summary>
    ''' For EDITAR, Row must be non-null and hold all five OBT_ columns. A DBNull in any of them
    ''' makes its CType cast throw.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional Row As DataRow = Nothing)

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        'set context
        ctx = _ctx
        _Row = Row
        Me.Action = Action

        'set resources
        SetResources()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Select Case Action
            ' Only CREAR and EDITAR create o; any other Action leaves o as Nothing, so Save and
            ' LoadData would fail on it.
            Case ActionForm.CREAR
                o = New TMT_OUTBOUND_TYPES
            Case ActionForm.EDITAR
                o = New TMT_OUTBOUND_TYPES
                ' OBT_ID is kept so the update targets this record and ValidateForm can tell this
                ' record's own code apart from a duplicate.
                o.OBT_ID = CType(_Row.Item("OBT_ID"), Long)
                o.OBT_DESCRIPTION = CType(_Row.Item("OBT_DESCRIPTION"), String)
                o.OBT_CODE = CType(_Row.Item("OBT_CODE"), String)
                o.OBT_CODE2 = CType(_Row.Item("OBT_CODE2"), String)
                o.OBT_STATE = CType(_Row.Item("OBT_STATE"), String)
        End Select
    End Sub
    ''' <summary>
    ''' The single object shared by the constructor, LoadData, ValidateForm and Save.
    ''' </summary>
    Public o As TMT_OUTBOUND_TYPES

#Region "CARGA INICIAL"
    'Hilos
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' Skipping the call while the worker is busy avoids the InvalidOperationException that
    ''' RunWorkerAsync raises on a running worker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            'Start BackGroundWorkers
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it only fills the StateTypes field, which RunWorkerCompleted
    ''' reads later on the UI thread. An exception rethrown here is caught by the BackgroundWorker
    ''' and handed over as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim DeltaDepotId = ctx.Depot.DPT_ID 'Esto es un delta... esta variable se usa para enviar a llamar los datos

            'Busco data del ComboBox
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing e.Error on the UI thread turns a failed fetch into an ordinary UI
            ' exception before the combo is touched.
            If e.Error IsNot Nothing Then Throw e.Error

            'Cargo ComboBox
            CmbState.DataSource = StateTypes.ToArray()
            ' The combo shows each item's DESCRIPTION and stores its CODE, which is the value
            ' written to OBT_STATE.
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Setting index 0 throws if the service returned no state types.
            CmbState.SelectedIndex = 0 'primer termino por defecto

            ' LoadData must run after the binding above, so that setting SelectedValue to
            ' o.OBT_STATE can find the matching CODE item.
            If Action = ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Focus moves to the description even when loading fails.
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        Me.TxtDescription.Text = o.OBT_DESCRIPTION
        Me.TxtCode.Text = o.OBT_CODE
        Me.TxtCode2.Text = o.OBT_CODE2
        Me.CmbState.SelectedValue = o.OBT_STATE
    End Sub
#End Region

#Region "SET RESOURCES AND VALUES FORM"
    ''' <summary>
    ''' Called from the constructor after InitializeComponent, because the controls must already
    ''' exist. Each text is looked up by key in the language resource file.
    ''' </summary>
    Private Sub SetResources()
        Using resources As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = resources.GetString("TmtOutboundTypesNameFrm")
            Me.BtnSave.Text = resources.GetString("AppSaveBtn")
            Me.BtnClose.Text = resources.GetString("AppCloseBtn")

            Me.LblDescription.Text = resources.GetString("TmtOutboundTypesDescriptionLbl")
            Me.LblCode.Text = resources.GetString("TmtOutboundTypesCodeLbl")
            Me.LblCode2.Text = resources.GetString("TmtStoresCode2Lbl")
            Me.LblOwner.Text = resources.GetString("TmtOwnerNameLbl")
            Me.LblDepot.Text = resources.GetString("TmtDepotNameLbl")
            Me.LblState.Text = resources.GetString("TmtOutboundTypesStateLbl")
            Me.LblPathMenu.Text = resources.GetString("TmtOutboundTypesPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Owner and depot names come from the context, and Save writes the same owner and depot IDs.
    ''' An Action other than CREAR or EDITAR leaves the title unchanged.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Me.LblOwnerValue.Text = ctx.Owner.OWN_NAME
            Me.LblDepotValue.Text = ctx.Depot.DPT_NAME

            Using resources As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Me.Text = resources.GetString("TmtOutboundTypesTitleCreateLbl")
                        Me.LblTitle.Text = resources.GetString("TmtOutboundTypesTitleCreateLbl")
                    Case ActionForm.EDITAR
                        Me.Text = resources.GetString("TmtOutboundTypesTitleEditLbl")
                        Me.LblTitle.Text = resources.GetString("TmtOutboundTypesTitleEditLbl")
                End Select
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "CRUD"
    ''' <summary>
    ''' Runs only after ValidateForm passes and the user confirms. Both codes are trimmed, but the
    ''' description is stored as typed. Any service exception propagates to BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Try
            'Save Message
            o.OBT_OWNER_ID = ctx.Owner.OWN_ID
            o.OBT_DEPOT_ID = ctx.Depot.DPT_ID
            o.OBT_DESCRIPTION = Me.TxtDescription.Text
            o.OBT_CODE = Me.TxtCode.Text.Trim
            o.OBT_CODE2 = Me.TxtCode2.Text.Trim
            o.OBT_STATE = Me.CmbState.SelectedValue
            Select Case Action
                Case ActionForm.CREAR
                    ServiceMaintenance.TmtOutboundTypesCreate(o, ctx.UserName)
                Case ActionForm.EDITAR
                    ServiceMaintenance.TmtOutboundTypesUpdate(o, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "VALIDATE FORM"
    ''' <summary>
    ''' Every failing check appends its message and a line feed, and one message box shows them all.
    ''' For example, a blank description plus a blank code gives two lines and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim pass As Boolean = True
        Dim errorMessage As String = ""
        Using resources As New System.Resources.ResXResourceSet(My.Resources.langFile)

            If Me.TxtDescription.Text.Trim = "" Then
                errorMessage = errorMessage & resources.GetString("TmtOutboundTypesDescriptionAlert") & vbLf
                pass = False
            End If

            If Me.TxtCode.Text.Trim = "" Then
                errorMessage = errorMessage & resources.GetString("TmtOutboundTypesCodeAlert") & vbLf
                pass = False
            ElseIf Me.TxtCode.Text.Trim <> "" Then
                'Validamos si existe
                Dim spc As TMT_OUTBOUND_TYPES = ServiceMaintenance.TmtOutboundTypesGetByCodeAndOwner(Me.TxtCode.Text.Trim, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
                ' The lookup uses the trimmed code with the owner and depot IDs. When creating,
                ' any hit is a duplicate. When editing, a hit is a duplicate only if it has
                ' another ID: editing ID 5 with code "A" passes if the hit is ID 5 and fails if it
                ' is ID 7.
                If (spc IsNot Nothing) Then
                    If (Action = ActionForm.CREAR) Then
                        errorMessage = errorMessage & resources.GetString("TmtOutboundTypesCodeDuplicatedAlert") & vbLf
                        pass = False
                    ElseIf (Action = ActionForm.EDITAR) Then
                        If (spc.OBT_ID <> o.OBT_ID) Then
                            errorMessage = errorMessage & resources.GetString("TmtOutboundTypesCodeDuplicatedAlert") & vbLf
                            pass = False
                        End If
                    End If
                End If
            End If

            ' A state whose CODE is empty fails this check.
            If (CmbState.SelectedValue = "") Then
                errorMessage = errorMessage & resources.GetString("TmtOutboundTypesStateAlert") & vbLf
                pass = False
            End If

            ' The box is shown only on failure, so a passing form goes straight to the
            ' confirmation in BtnSave_Click.
            If (Not (pass)) Then
                MessageBox.Show(errorMessage, resources.GetString("TmtOutboundTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using

        Return pass

    End Function
#End Region

#Region "Events - Botones"
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation runs first, then a Yes/No confirmation, and only Yes saves. If Save throws, the
    ''' success message, DialogResult and Close are all skipped.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        If (ValidateForm()) Then
            Using resources As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls before choosing one.
                Dim msgConfirm As String = IIf(Action = ActionForm.CREAR, resources.GetString("TmtOutboundTypesMsgBoxConfirm1Alert"), resources.GetString("TmtOutboundTypesMsgBoxConfirm2Alert"))
                If (MessageBox.Show(msgConfirm, resources.GetString("TmtOutboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                    Me.Save()
                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(resources.GetString("TmtOutboundTypesCreatedAlert"), resources.GetString("TmtOutboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.EDITAR
                            MessageBox.Show(resources.GetString("TmtOutboundTypesEditedAlert"), resources.GetString("TmtOutboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting OK before Close lets a caller that used ShowDialog know a record was
                    ' written.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If

    End Sub
#End Region

#Region "LOAD CONTEXT FORM"

    ''' <summary>
    ''' RunWorkerCompleted is delivered on the UI thread, so it cannot run before this handler
    ''' returns. The labels and title are therefore set before the combo is bound and the data
    ''' loaded.
    ''' </summary>
    Private Sub CreateEditTmtInboundTypesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        'BackGroundWorker
        StartWorker1()
        'end BackGroundWorkes
        LoadValuesForms()
    End Sub

#End Region

End Class
