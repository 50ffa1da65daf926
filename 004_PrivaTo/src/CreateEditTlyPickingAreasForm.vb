' Provides a Windows dialog that creates a picking area or edits an existing one, depending on the
' action passed to the constructor. On Load, a background worker fetches state types and the
' current depot's sections off the UI thread. When the worker completes, the two combo boxes are
' bound and, in edit mode, the inputs are filled from the supplied view row. Saving validates the
' inputs (including a per-section duplicate-name lookup), asks for confirmation, copies the
' controls into the entity and calls the create or update service. The combos must be bound before
' the edit data is loaded, because loading selects items by value.
Imports FensaLia
Public Class CreateEditTlyPickingAreasForm

    ''' <summary>
    ''' Supplies the depot ID for the section lookup and the user name passed to create and update.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    ''' <summary>
    ''' Chooses between create and edit behaviour in the constructor, the worker completion, the
    ''' title, validation, saving and the result messages.
    ''' </summary>
    Private Action As Util.ActionForm

    ''' <summary>
    ''' In create mode this is a fresh empty instance; in edit mode it is the caller's row, whose
    ''' PKA_ID keeps validation from flagging the row being edited as its own duplicate.
    ''' </summary>
    Public o As VLY_PICKING_AREAS_VO1

    ''' <summary>
    ''' Entity sent to the service; Save fills it from the controls, and only PKA_ID comes from the
    ''' view row, in edit mode.
    ''' </summary>
    Private oPickingArea As TLY_PICKING_AREAS


    ''' <summary>
    ''' An action other than CREAR or EDITAR leaves the view row Nothing; in edit mode _o must not
    ''' be Nothing, since LoadData and ValidateForm read it.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional _o As VLY_PICKING_AREAS_VO1 = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()

        oPickingArea = New TLY_PICKING_AREAS()

        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VLY_PICKING_AREAS_VO1()

            Case Util.ActionForm.EDITAR
                o = _o
        End Select

    End Sub


    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker()

    Public Sub StartWorker1()
        ' A call while the worker is still running is ignored, so a second load never overlaps the
        ' first.
        If BackgroundWorker1.IsBusy Then
            ' no es posible una nueva ejecucion
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub


    ''' <summary>
    ''' Filled on the worker thread and read only in RunWorkerCompleted, which runs after DoWork has
    ''' finished.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim DEPOT_ID As Long = ctx.Depot.DPT_ID

            StateTypes = ServiceMaintenance.TlyStateTypes()
            Sections = ServiceMaintenance.TlySectionsGetCList(DEPOT_ID, Util.StateMaintenance.I.ToString)
        Catch ex As Exception
            ' BackgroundWorker catches this rethrow and hands it to RunWorkerCompleted as e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                ' Rethrows the worker's failure on the UI thread, keeping the original as the
                ' inner exception.
                Throw New InvalidOperationException(e.Error.Message, e.Error)
            End If

            ' DisplayMember and ValueMember must match property names on the item type; setting
            ' SelectedIndex to 0 throws ArgumentOutOfRangeException if the list is empty.
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            CmbSection.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' Edit data is loaded only after both combos are bound, because selecting by value
            ' needs a populated data source.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Focus moves to the name box whether or not binding succeeded.
            TxtName.Focus()
        End Try

    End Sub

    Private Sub LoadData()

        ' Copying the ID is what makes the later update target the existing row; in create mode it
        ' keeps its default value.
        oPickingArea.PKA_ID = o.PKA_ID
        TxtCode.Text = o.PKA_CODE
        TxtName.Text = o.PKA_NAME

        CmbSection.SelectedValue = o.PKA_SECTION_ID

        ' Any value other than "Y", including Nothing, selects No, which matches the "Y"/"N"
        ' values written by Save.
        If o.PKA_SECOND_ROUND = "Y" Then
            RbtYes.Checked = True
        Else
            RbtNo.Checked = True
        End If

        CmbState.SelectedValue = o.PKA_STATE

        StateInactive()

    End Sub


    Private Sub StateInactive()
        Try
            Dim ConText As String = ""
            Dim bandera As Boolean = True

            Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
                If bandera = False Then
                    MessageBox.Show(ConText, rm.GetString("TlyPickingAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                End If

            End Using


        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' LOADS VALUES IN THE FORM ACCORDING TO CULTURE SELECTED
    ''' </summary>
    Private Sub SetResources()
        Using rm As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            ' This sets the form's control name, not its caption; LoadValuesForms sets the
            ' caption.
            Name = rm.GetString("TlyPickingAreasNameFrm")
            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
            LblCode.Text = rm.GetString("TlyPickingAreasCodeLbl")
            LblName.Text = rm.GetString("TlyPickingAreasNameLbl")
            LblSection.Text = rm.GetString("TlySectionsNameLbl")
            LblSecondRound.Text = rm.GetString("TlyPickingAreasSecondRoundLbl")
            LblState.Text = rm.GetString("TlyPickingAreasStateLbl")
            LblPathMenu.Text = rm.GetString("TlyPickingAreasPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' LOADS VALUES IN THE FORM ACCORDING TO CULTURE SELECTED
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using rm As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

                ' The same resource key feeds both the window caption and the title label.
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Text = rm.GetString("TlyPickingAreasTitleCreateLbl")
                        LblTitle.Text = rm.GetString("TlyPickingAreasTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Text = rm.GetString("TlyPickingAreasTitleEditLbl")
                        LblTitle.Text = rm.GetString("TlyPickingAreasTitleEditLbl")
                End Select

            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try
            oPickingArea.PKA_CODE = TxtCode.Text
            oPickingArea.PKA_NAME = TxtName.Text
            ' These values come from the SEC_ID and CODE value members bound after loading.
            oPickingArea.PKA_SECTION_ID = CmbSection.SelectedValue
            oPickingArea.PKA_STATE = CmbState.SelectedValue
            oPickingArea.PKA_SECOND_ROUND = IIf(RbtYes.Checked = True, "Y", "N")

            Select Case Action
                Case Util.ActionForm.CREAR
                    ServiceMaintenance.TlyPickingAreasCreate(oPickingArea, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TlyPickingAreasUpdate(oPickingArea, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Gathers every failure message into one newline-separated text so the user sees all problems
    ''' at once, and returns False if any check fails.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim valido As Boolean = True
        Dim Conttext As String = ""


        Using RM = New Resources.ResXResourceSet(My.Resources.langFile)

            If TxtName.Text.Trim = "" Then
                Conttext = Conttext & RM.GetString("TlyPickingAreasNameAlert") & vbLf
                valido = False
            Else
                '->Revisar nombres duplicados
                If TxtName.Text.Trim <> "" AndAlso CmbSection.SelectedValue IsNot Nothing Then
                    ' The lookup is scoped to the selected section and receives the untrimmed
                    ' name, although the emptiness check above uses the trimmed one.
                    Dim o As TLY_PICKING_AREAS = ServiceMaintenance.TlyPickingAreasGetByName(CmbSection.SelectedValue, TxtName.Text)

                    If o IsNot Nothing Then
                        If Action = Util.ActionForm.CREAR Then
                            Conttext = Conttext & RM.GetString("TlyPickingNameDuplicatedAlert") & vbLf
                            valido = False
                        ElseIf Action = Util.ActionForm.EDITAR AndAlso o.PKA_ID <> Me.o.PKA_ID Then
                            Conttext = Conttext & RM.GetString("TlyPickingNameDuplicatedAlert") & vbLf
                            valido = False
                        End If
                    End If
                End If
            End If

            ' A section value of "0" is treated as no section chosen.
            If CmbSection.SelectedValue = "0" Then
                Conttext = Conttext & RM.GetString("TlyPickingAreasSectionAlert") & vbLf
                valido = False
            End If

            If CmbState.SelectedValue = "" Then
                Conttext = Conttext & RM.GetString("TlyPickingAreasStateAlert") & vbLf
                valido = False
            End If

            ' In create mode neither button may be checked, because LoadData never runs.
            If Not RbtYes.Checked AndAlso Not RbtNo.Checked Then
                Conttext = Conttext & RM.GetString("TlyPickingAreasSecondRoundAlert") & vbLf
                valido = False
            End If

            If Not valido Then
                MessageBox.Show(Conttext, RM.GetString("TlyPickingAreasMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return valido
    End Function

#Region "EVENTS"

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Nothing is saved unless validation passes and the user answers Yes; answering No leaves
        ' the form open.
        If ValidateForm() Then
            Using RM = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim Texto As String
                Texto = IIf(Action = Util.ActionForm.CREAR, RM.GetString("TlyPickingAreasMsgBoxConfirm1Alert"), RM.GetString("TlyPickingAreasMsgBoxConfirm2Alert"))

                If MessageBox.Show(Texto, RM.GetString("TlyPickingAreasMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Save rethrows service errors, so a failure skips the success message and the
                    ' close.
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(RM.GetString("TlyPickingAreasCreatedAlert"), RM.GetString("TlyPickingAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(RM.GetString("TlyPickingAreasEditedAlert"), RM.GetString("TlyPickingAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

                    End Select
                    ' OK tells the caller a record was written; closing with BtnClose leaves the
                    ' default result.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using

        End If

    End Sub
    Private Sub CreateEditTlyPickingAreasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The worker starts first so the data loads while the title is set synchronously.
        StartWorker1()

        LoadValuesForms()
    End Sub

#End Region

End Class
