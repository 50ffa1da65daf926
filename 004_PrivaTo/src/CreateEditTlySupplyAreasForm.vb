' Shows a dialog that creates or edits one supply area for the depot held in the security context.
' The constructor fixes the mode and the working objects. Load starts a background fetch of state
' types and the depot's sections, and its completion handler binds them to the combo boxes; in
' edit mode it then copies the existing values in and warns about inactive parents. Saving
' validates the fields, checks that the name is unique within the chosen section, asks for
' confirmation, calls the create or update service and closes with OK.
Imports System.ComponentModel
Imports System.Resources
Imports FensaLia

Public Class CreateEditTlySupplyAreasForm

    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private Action As Util.ActionForm
    ''' <summary>
    ''' In create mode this is a new empty object and in edit mode it is the caller's record;
    ''' LoadData, StateInactive and the duplicate-name check in ValidateForm all read it.
    ''' </summary>
    Public o As VLY_SUPPLY_AREAS_VO1
    ''' <summary>
    ''' This record is what gets sent to the service. Only RPA_ID is copied from o (in edit mode);
    ''' Save fills the other fields from the controls.
    ''' </summary>
    Private oSupplyArea As TLY_SUPPLY_AREAS
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Both lists are written in DoWork on the worker thread and are read only in
    ''' RunWorkerCompleted, after the fetch has finished.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)


    Public Sub New(ByRef _ctx As SecurityContext, ByVal Action As Util.ActionForm, Optional ByVal _o As VLY_SUPPLY_AREAS_VO1 = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        Me.Action = Action
        SetResources()

        oSupplyArea = New TLY_SUPPLY_AREAS
        ' Any other action leaves o as Nothing. Every later Select Case on Action also skips such
        ' actions, so Save would send nothing.
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VLY_SUPPLY_AREAS_VO1
            Case Util.ActionForm.EDITAR
                ' Edit mode requires a non-null _o, because LoadData and StateInactive dereference
                ' o without checking.
                o = _o
            Case Else
                Return
        End Select

    End Sub


    Public Sub StartWorker1()
        ' Start the asynchronous operation.
        If BackgroundWorker1.IsBusy Then
            ' A second call while a fetch is running is ignored, not queued.
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Any exception here is passed on through e.Error, which RunWorkerCompleted checks before
        ' reading StateTypes and Sections.
        Try
            Dim depotId As Int64 = ctx.Depot.DPT_ID

            StateTypes = ServiceMaintenance.TlyStateTypes()
            ' Passes the same state string that LoadData and StateInactive compare parent states
            ' against.
            Sections = ServiceMaintenance.TlySectionsGetCList(depotId, Util.StateMaintenance.I.ToString())

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            If e.Error IsNot Nothing Then
                ' Wrapping the error keeps the original as the inner exception. The Finally block
                ' still moves focus to the name box.
                Throw New InvalidOperationException(e.Error.Message, e.Error)
            End If

            CmbSection.DataSource = Sections.ToArray()
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' Preselecting index 0 needs Sections to hold at least one item. The same applies to
            ' StateTypes below.
            CmbSection.SelectedIndex = 0


            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' Edit values are applied only after binding, so that SelectedValue can match the
            ' bound ValueMember.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()

        End Try
    End Sub

    Private Sub LoadData()

        oSupplyArea.RPA_ID = o.RPA_ID
        TxtName.Text = o.RPA_NAME
        ' The stored section is reselected only when the section state differs from that string.
        ' Otherwise the first section stays selected, and StateInactive reports the inactive
        ' section.
        If o.SEC_STATE <> Util.StateMaintenance.I.ToString() Then
            CmbSection.SelectedValue = o.RPA_SECTION_ID
        End If

        CmbState.SelectedValue = o.RPA_STATE

        StateInactive()
    End Sub

    Private Sub StateInactive()

        Try
            ' Messages are accumulated with one line per inactive parent and shown in a single
            ' box. For example, if both the depot and the section are inactive, the box shows two
            ' lines.
            Dim hasActiveParents As Boolean = True
            Dim message As String = ""

            Using langFile As New ResXResourceSet(My.Resources.langFile)

                'Validamos el estado del maestro padre Depósitos
                If o.DPT_STATE = Util.StateMaintenance.I.ToString() Then
                    message = message & langFile.GetString("TmtDepotsStateInactiveAlert") & " [" & o.DPT_NAME & "]." & vbLf
                    hasActiveParents = False
                End If

                'Validamos el estado del maestro padre Secciones
                If o.SEC_STATE = Util.StateMaintenance.I.ToString() Then
                    message = message & langFile.GetString("TlySectionsStateInactiveAlert") & " [" & o.SEC_DESCRIPTION & "]." & vbLf
                    hasActiveParents = False
                End If

                If Not hasActiveParents Then
                    MessageBox.Show(message, langFile.GetString("TlySupplyAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetResources()
        Using langFile As New ResXResourceSet(My.Resources.langFile)
            ' This sets Name; the window caption (Text) is set per action in LoadValuesForms.
            Me.Name = langFile.GetString("TlySupplyAreasNameFrm")

            BtnSave.Text = langFile.GetString("AppSaveBtn")
            BtnClose.Text = langFile.GetString("AppCloseBtn")

            LblName.Text = langFile.GetString("TlySupplyAreasNameLbl")
            LblSection.Text = langFile.GetString("TlySectionsNameLbl")
            LblDepot.Text = langFile.GetString("TmtDepotNameLbl")
            LblState.Text = langFile.GetString("TlySupplyAreasStateLbl")

            LblPathMenu.Text = langFile.GetString("TlySupplyAreasPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForms()

        Try
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            Using langFile As New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = langFile.GetString("TlySupplyAreasTitleCreateLbl")
                        LblTitle.Text = langFile.GetString("TlySupplyAreasTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = langFile.GetString("TlySupplyAreasTitleEditLbl")
                        LblTitle.Text = langFile.GetString("TlySupplyAreasTitleEditLbl")
                    Case Else
                        Return
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try

            oSupplyArea.RPA_NAME = TxtName.Text
            ' SelectedValue holds the bound SEC_ID, so the cast relies on the section list having
            ' been loaded.
            oSupplyArea.RPA_SECTION_ID = CType(CmbSection.SelectedValue, Int64)
            oSupplyArea.RPA_STATE = CType(CmbState.SelectedValue, String)

            Select Case Action
                Case Util.ActionForm.CREAR
                    ' Service exceptions propagate to BtnSave_Click, which then shows no success
                    ' message and does not close the form.
                    ServiceMaintenance.TlySupplyAreasCreate(oSupplyArea, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TlySupplyAreasUpdate(oSupplyArea, ctx.UserName)
                Case Else
                    Return
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function ValidateForm() As Boolean

        Dim IsValid As Boolean = True
        Dim message As String = ""

        Using langFile As New ResXResourceSet(My.Resources.langFile)

            Dim oExist As TLY_SUPPLY_AREAS
            ' Trim makes a whitespace-only name fail. The duplicate lookup below uses the
            ' untrimmed text.
            If TxtName.Text.Trim() = "" Then
                message = message & langFile.GetString("TlySupplyAreasNameAlert") & vbLf
                IsValid = False
            ElseIf TxtName.Text.Trim() <> "" AndAlso CmbSection.SelectedValue IsNot Nothing Then
                'Validamos que no exista ó esté duplicado el nombre
                oExist = ServiceMaintenance.TlySupplyAreasGetByName(CType(CmbSection.SelectedValue, Int64), TxtName.Text)
                ' When editing, a match with the same RPA_ID is the record itself and is not a
                ' duplicate. A match with any other RPA_ID is.
                If oExist IsNot Nothing Then
                    If Action = Util.ActionForm.CREAR Then
                        message = message & langFile.GetString("TlySupplyNameDuplicatedAlert") & vbLf
                        IsValid = False
                    ElseIf Action = Util.ActionForm.EDITAR AndAlso oExist.RPA_ID <> o.RPA_ID Then
                        message = message & langFile.GetString("TlySupplyNameDuplicatedAlert") & vbLf
                        IsValid = False
                    End If
                End If
            End If

            ' Each check appends to message independently, so every problem is listed together in
            ' one box.
            If CmbSection.SelectedValue = "0" Then
                message = message & langFile.GetString("TlSupplyAreasSectionAlert") & vbLf
                IsValid = False
            End If


            If CmbState.SelectedValue = "" Then
                message = message & langFile.GetString("TlySupplyAreasStateAlert") & vbLf
                IsValid = False
            End If

            ' The box appears only on failure, and the caller receives False without anything
            ' having been saved.
            If Not IsValid Then
                MessageBox.Show(message, langFile.GetString("TlySuppyAreasMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return IsValid
    End Function

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            Using langFile As New ResXResourceSet(My.Resources.langFile)
                Dim message As String
                ' IIf evaluates both GetString calls and then picks the creation or the update
                ' confirmation text.
                message = CType(IIf(Action = Util.ActionForm.CREAR, langFile.GetString("TlySupplyAreasMsgBoxConfirm1Alert"), langFile.GetString("TlySupplyAreasMsgBoxConfirm2Alert")), String)

                If MessageBox.Show(message, langFile.GetString("TlySupplyAreasMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Save runs before the success message. If it throws, the message, the
                    ' DialogResult and the Close are skipped.
                    Save()

                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(langFile.GetString("TlySupplyAreasCreatedAlert"), langFile.GetString("TlySupplyAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(langFile.GetString("TlySupplyAreasEditedAlert"), langFile.GetString("TlySupplyAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' OK tells the caller that a save happened. BtnClose closes without setting
                    ' it.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If
            End Using
        End If
    End Sub

    Private Sub CreateEditTlySupplyAreasForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The fetch is started first, so it runs while LoadValuesForms sets the labels. The combos
        ' are filled later, when the worker completes.
        Me.StartWorker1()
        LoadValuesForms()
    End Sub

End Class
