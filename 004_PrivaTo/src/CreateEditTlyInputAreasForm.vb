' A Windows Forms dialog that creates or edits an input area record tied to a section of the
' user's current depot. The constructor stores the security context and the mode, sets the
' localized captions, and in edit mode keeps the caller's view object. On Load, a background
' worker fetches the state types and the depot's sections. When it finishes, both combo boxes are
' bound and, for an edit, the controls are filled from the view object. Saving validates the form,
' asks for confirmation, calls the service's create or update with the user name, and closes with
' OK.
Imports System.ComponentModel

Public Class CreateEditTlyInputAreasForm
    Dim ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Each form creates its own service instance, and every data call in the form goes through it.
    ''' </summary>
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' In CREAR mode this is a new empty view object; in EDITAR mode it is the caller's record.
    ''' LoadData, StateInactive and the duplicate-name check read from it.
    ''' </summary>
    Public o As VLY_INPUT_AREAS_VO1
    Private Action As Util.ActionForm
    ''' <summary>
    ''' This entity is what the service receives. In edit mode only its id is copied from o; Save
    ''' fills the other fields from the controls.
    ''' </summary>
    Private oInputArea As TLY_INPUT_AREAS

    ''' <summary>
    ''' Any Action other than CREAR or EDITAR leaves o as Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional _o As VLY_INPUT_AREAS_VO1 = Nothing)
        'Inicializar Formulario
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()
        oInputArea = New TLY_INPUT_AREAS
        Select Case Action
            Case Util.ActionForm.CREAR
                Me.o = New VLY_INPUT_AREAS_VO1
            Case Util.ActionForm.EDITAR
                o = _o
        End Select
    End Sub

    'Codigo Multihilo  ##################################################################
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' DoWork writes these on the worker thread, and RunWorkerCompleted reads them after DoWork has
    ''' returned.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)

    Public Sub StartWorker1()
        ' A call made while a load is already running is ignored, not queued.
        If BackgroundWorker1.IsBusy Then
            'Do nothing while the background worker is busy.
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object,
        ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork
        Try
            ' The sections list is limited to the depot of the logged-in context.
            Dim DepotId As Int64 = ctx.Depot.DPT_ID
            StateTypes = ServiceMaintenance.TlyStateTypes()
            Sections = ServiceMaintenance.TlySectionsGetCList(DepotId, Util.StateMaintenance.I.ToString())
        Catch ex As Exception
            ' BackgroundWorker catches the rethrown exception and passes it to RunWorkerCompleted
            ' as e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On a load error the combos stay unbound and LoadData is skipped, so an edit opens
            ' with empty fields.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return
            End If
            ' Each combo is bound and its first item selected before LoadData runs, because
            ' SelectedValue can only match items that are already bound.
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            CmbSection.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' Edit values are applied only after binding so the saved section and state can be
            ' selected.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try

    End Sub
    'FIN CODIGO MULTIHILO

    Private Sub LoadData()
        'Cargar INPUT_AREAS clase
        oInputArea.INA_ID = o.INA_ID

        'cargar Datos Controles
        TxtName.Text = o.INA_NAME
        ' If the record's section has state I, the section combo stays on its first item, and
        ' StateInactive then reports that section.
        If o.SEC_STATE <> Util.StateMaintenance.I.ToString Then
            CmbSection.SelectedValue = o.INA_SECTION_ID
        End If
        CmbState.SelectedValue = o.INA_STATE

        ' Warns about an inactive depot or section after the controls are filled.
        StateInactive()
    End Sub

    Private Sub StateInactive()
        Try
            ' Campos collects one line for each failed check, so a single message box lists them
            ' all.
            Dim Campos As String = ""
            Dim Correct As Boolean = True
            Using oRmg As New Resources.ResXResourceSet(My.Resources.langFile)
                'Validar MTO_DPTS .State
                If o.DPT_STATE = Util.StateMaintenance.I.ToString() Then
                    Campos = Campos + oRmg.GetString("TmtDepotsStateInactiveAlert") + " [" + o.DPT_NAME + "]." + vbLf
                    Correct = False
                End If
                'Validar TLY_SECTIONS.State
                If o.SEC_STATE = Util.StateMaintenance.I.ToString() Then
                    Campos = Campos + oRmg.GetString("TlySectionsStateInactiveAlert") + " [" + o.SEC_DESCRIPTION + "]." + vbLf
                    Correct = False
                End If

                If Correct = False Then
                    MessageBox.Show(Campos, oRmg.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs from the constructor after InitializeComponent, so the labels and buttons already
    ''' exist.
    ''' </summary>
    Private Sub SetResources()
        Using oRmg As New Resources.ResXResourceSet(My.Resources.langFile)
            'Titulo Formulario
            Me.Name = oRmg.GetString("TlyInputAreasNameFrm")
            'Botones
            BtnSave.Text = oRmg.GetString("AppSaveBtn")
            BtnClose.Text = oRmg.GetString("AppCloseBtn")
            'Labels
            LblName.Text = oRmg.GetString("TlyInputAreasNameLbl")
            LblSection.Text = oRmg.GetString("TlySectionsNameLbl")
            LblDepot.Text = oRmg.GetString("TmtDepotNameLbl")
            LblState.Text = oRmg.GetString("TlyInputAreasStateLbl")
            'LblPathMenu
            LblPathMenu.Text = oRmg.GetString("TlyInputAreasPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs on Load right after the worker starts, so the depot name and the title are shown while
    ''' the lists are still loading.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            'Cargar DEPOT
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            'Cargar Title Lbl
            Using oRmg As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The window caption and the title label use the same resource key for each mode.
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = oRmg.GetString("TlyInputAreasTitleCreateLbl")
                        LblTitle.Text = oRmg.GetString("TlyInputAreasTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = oRmg.GetString("TlyInputAreasTitleEditLbl")
                        LblTitle.Text = oRmg.GetString("TlyInputAreasTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Called only after ValidateForm passes and the user confirms. Any service exception goes up
    ''' to the button handler.
    ''' </summary>
    Private Sub Save()
        Try
            oInputArea.INA_NAME = TxtName.Text
            ' The combo's SelectedValue is the bound SEC_ID, converted here to Long.
            oInputArea.INA_SECTION_ID = CLng(CmbSection.SelectedValue)
            oInputArea.INA_STATE = CStr(CmbState.SelectedValue)

            Select Case Action
                Case Util.ActionForm.CREAR
                    ' The current user name is passed with each create or update.
                    ServiceMaintenance.TlyInputAreasCreate(oInputArea, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TlyInputAreasUpdate(oInputArea, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The result is returned through the function name. Every failed check sets it to False and
    ''' adds a line to Campos, so all problems appear in one message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim Campos As String = ""
        ValidateForm = True
        Using oRmg As New Resources.ResXResourceSet(My.Resources.langFile)
            '' Validar los Datos del Formulario
            'Validar Input Area Name
            If TxtName.Text.Trim = "" Then
                Campos = Campos + oRmg.GetString("TlyInputAreasNameAlert") + vbLf
                ValidateForm = False
            Else
                ''  Validar NOMBRE UNICO
                If TxtName.Text.Trim <> "" AndAlso (CmbSection.SelectedValue IsNot Nothing) Then
                    ' The lookup uses the upper-cased name within the selected section. Example:
                    ' editing id 5, if the lookup returns id 5 it is the same record and passes;
                    ' if it returns id 7 the name is a duplicate.
                    Dim oa As TLY_INPUT_AREAS = ServiceMaintenance.TlyInputAreasGetByName(CLng(CmbSection.SelectedValue), TxtName.Text.ToUpper)
                    If oa IsNot Nothing Then
                        ' In create mode, any existing match counts as a duplicate.
                        If Action = Util.ActionForm.CREAR Then
                            Campos = Campos + oRmg.GetString("TlyInputNameDuplicatedAlert") + vbLf
                            ValidateForm = False
                        ElseIf Action = Util.ActionForm.EDITAR AndAlso (oa.INA_ID <> o.INA_ID) Then
                            Campos = Campos + oRmg.GetString("TlyInputNameDuplicatedAlert") + vbLf
                            ValidateForm = False
                        End If
                    End If
                End If
            End If
            'Validar Seccion
            If CmbSection.SelectedValue = "0" Then
                Campos = Campos + oRmg.GetString("TlyInputAreasSectionAlert") + vbLf
                ValidateForm = False
            End If
            'Validar State
            If CmbState.SelectedValue = "" Then
                Campos = Campos + oRmg.GetString("TlyInputAreasStateAlert") + vbLf
                ValidateForm = False
            End If
            If ValidateForm = False Then
                MessageBox.Show(Campos, oRmg.GetString("TlyInputAreasMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using

    End Function

    'BOTON CERRAR
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Cerrar formulario
        Me.Close()
    End Sub
    'BOTON SALVAR
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        'Validar Formulario
        Dim ValidateData As Boolean = ValidateForm()
        'Salvar Datos
        If ValidateData = True Then
            'Validar Salvar
            Using oRmg As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim message As String
                ' The confirmation text depends on whether the record is being created or edited.
                message = IIf(Action = Util.ActionForm.CREAR, oRmg.GetString("TlyInputAreasMsgBoxConfirm1Alert"), oRmg.GetString("TlyInputAreasMsgBoxConfirm2Alert"))
                ' Only Yes saves. No leaves the form open with its entries.
                If MessageBox.Show(message, oRmg.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(oRmg.GetString("TlyInputAreasCreatedAlert"), oRmg.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(oRmg.GetString("TlyInputAreasEditedAlert"), oRmg.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' OK tells the caller a record was saved. Closing with BtnClose does not set
                    ' it.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The worker is started before LoadValuesForms. The Finally block restores the cursor as soon
    ''' as both return, which can be before the background load finishes.
    ''' </summary>
    Private Sub CreateEditTlyInputAreasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            '' Llamar Multihilo 
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception

        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


End Class
