' Creates or edits one input area record for the current depot. The constructor fixes the mode
' from Action and, when editing, copies the grid row into o. Load then starts a background worker
' that fetches state types and the depot's sections, while the title and depot label are set. When
' the worker finishes, the two combos are bound and, in edit mode, LoadData fills the controls
' from o. Saving runs ValidateForm, then a confirmation, then Save, which copies the controls into
' oInputArea and calls the create or update service with the user name.
Imports PrivaTo.Util
Imports System.ComponentModel
Imports FensaLia

Public Class CreateEditTlyInputAreasForm_Mod
    Private ctx As FensaLia.SecurityContext
    Private _Row As DataRow = Nothing
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Action As ActionForm
    ''' <summary>
    ''' In edit mode o holds the values read from the row and is read by LoadData, StateInactive and
    ''' the duplicate check; in create mode it is a new instance with no row values copied.
    ''' </summary>
    Public o As VLY_INPUT_AREAS_VO1
    ''' <summary>
    ''' oInputArea is the object passed to the service: LoadData sets its INA_ID from o, and Save
    ''' copies name, section and state into it from the controls.
    ''' </summary>
    Private oInputArea As TLY_INPUT_AREAS


    ''' <summary>
    ''' In EDITAR mode Row must be non-null and carry every column read below, or the indexer fails;
    ''' in CREAR mode Row is ignored.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As ActionForm, Optional Row As DataRow = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        Me.Action = Action
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        oInputArea = New TLY_INPUT_AREAS
        Select Case Action
            Case ActionForm.CREAR
                o = New VLY_INPUT_AREAS_VO1
            Case ActionForm.EDITAR
                o = New VLY_INPUT_AREAS_VO1
                o.DPT_ID = _Row("DPT_ID")
                o.DPT_NAME = _Row("DPT_NAME")
                o.DPT_STATE = _Row("DPT_STATE")
                o.INA_ID = _Row("INA_ID")
                o.INA_NAME = _Row("INA_NAME")
                o.INA_SECTION_ID = _Row("INA_SECTION_ID")
                o.INA_STATE = _Row("INA_STATE")
                o.SEC_CODE = _Row("SEC_CODE")
                o.SEC_DESCRIPTION = _Row("SEC_DESCRIPTION")
                o.SEC_STATE = _Row("SEC_STATE")
        End Select
    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ''' <summary>
    ''' A call made while a load is in progress is ignored, since RunWorkerAsync throws
    ''' InvalidOperationException on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then

        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)

    ''' <summary>
    ''' Runs off the UI thread and only fills the two lists. Any error reaches RunWorkerCompleted
    ''' through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim DepoID As Long = ctx.Depot.DPT_ID

            StateTypes = ServiceMaintenance.TlyStateTypes()
            ' Sections are fetched only for the signed-in depot, passing StateMaintenance.I as the
            ' state argument.
            Sections = ServiceMaintenance.TlySectionsGetCList(DepoID, StateMaintenance.I.ToString)
        Catch ex As Exception
            'Forzar error intencional para atrapar la excepcion si no hay conexión a la db
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' If DoWork failed, the error is shown and the combos stay unbound, but Finally still
            ' focuses the name box.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' This handler runs on the UI thread, so binding the combos here is allowed; setting
            ' SelectedIndex to 0 presumes each list has at least one item.
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            CmbSection.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' LoadData must come after binding, because SelectedValue only matches items already
            ' in the DataSource.
            If Action = ActionForm.EDITAR Then LoadData()

        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try
    End Sub

    Private Sub LoadData()
        ' Copying INA_ID makes the later update target the existing record; in create mode this
        ' never runs, so the ID is not copied from o.
        oInputArea.INA_ID = o.INA_ID
        TxtName.Text = o.INA_NAME
        ' When the stored section's state equals StateMaintenance.I, the section combo keeps the
        ' first item selected in RunWorkerCompleted instead of the row's section.
        If o.SEC_STATE <> StateMaintenance.I.ToString Then
            CmbSection.SelectedValue = o.INA_SECTION_ID
        End If
        CmbState.SelectedValue = o.INA_STATE
        StateInactive()
    End Sub

    Private Sub StateInactive()

        Try
            ' Builds one message from up to two lines, one if the depot's state equals
            ' StateMaintenance.I and one if the section's does; if both match the box shows two
            ' lines, if neither matches no box appears.
            Dim StateActive As Boolean = True
            Dim Alert As String = ""
            Using _
                Lang As _
                    New Resources.ResXResourceSet(My.Resources.langFile)
                If o.DPT_STATE = StateMaintenance.I.ToString Then
                    Alert = Alert + Lang.GetString("TmtDepotsStateInactiveAlert") + " [" +
                        o.DPT_NAME + "]." +
                        vbLf
                    StateActive = False
                End If
                If o.SEC_STATE = StateMaintenance.I.ToString Then
                    Alert = Alert + Lang.GetString("TlySectionsStateInactiveAlert") + " [" +
                            o.SEC_DESCRIPTION + "]." +
                            vbLf
                    StateActive = False
                End If

                If StateActive = False Then
                    MessageBox.Show(Alert, Lang.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.OK,
                                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub SetResources()
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Only Me.Name and the labels are set here; the caption and title depend on Action and
            ' are set in LoadValuesForms during Load.
            Me.Name = Lang.GetString("TlyInputAreasNameFrm")
            BtnSave.Text = Lang.GetString("AppSaveBtn")
            BtnClose.Text = Lang.GetString("AppCloseBtn")
            LblName.Text = Lang.GetString("TlyInputAreasNameLbl")
            LblSection.Text = Lang.GetString("TlySectionsNameLbl")
            LblDepot.Text = Lang.GetString("TmtDepotNameLbl")
            LblState.Text = Lang.GetString("TlyInputAreasStateLbl")
            LblPathMenu.Text = Lang.GetString("TlyInputAreasPathMenuLbl")

        End Using
    End Sub

    Private Sub LoadValuesForms()
        Try
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            Using _
                Lang As _
                    New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.CREAR
                        Me.Text = Lang.GetString("TlyInputAreasTitleCreateLbl")
                        LblTitle.Text = Lang.GetString("TlyInputAreasTitleCreateLbl")
                    Case ActionForm.EDITAR
                        Me.Text = Lang.GetString("TlyInputAreasTitleEditLbl")
                        LblTitle.Text = Lang.GetString("TlyInputAreasTitleEditLbl")
                End Select
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub Save()
        Try
            ' The name is stored as typed, while ValidateForm checks for duplicates with the
            ' upper-cased text.
            oInputArea.INA_NAME = TxtName.Text
            oInputArea.INA_SECTION_ID = CmbSection.SelectedValue
            oInputArea.INA_STATE = CmbState.SelectedValue
            Select Case Action
                Case ActionForm.CREAR
                    'creacion de elementos
                    ServiceMaintenance.TlyInputAreasCreate(oInputArea, ctx.UserName)
                Case ActionForm.EDITAR
                    'actualizamos
                    ServiceMaintenance.TlyInputAreasUpdate(oInputArea, ctx.UserName)
            End Select

        Catch ex As Exception
            ' A service error is rethrown to BtnSave_Click, so the success message, DialogResult
            ' and Close there are skipped.
            Throw
        End Try
    End Sub

    Private Function ValidateForm() As Boolean
        ' Each failed check appends a line to Alert and clears Validate, so all problems appear in
        ' one box; for example, a blank name plus an empty state gives two lines and returns
        ' False.
        Dim Validate As Boolean = True
        Dim Alert As String = ""
        Using _
            Lang As _
                New Resources.ResXResourceSet(My.Resources.langFile)
            If TxtName.Text.Trim = "" Then
                Alert = Alert + Lang.GetString("TlyInputAreasNameAlert") + vbLf
                Validate = False
            Else
                ' The duplicate lookup needs a selected section, because names are looked up
                ' within that section.
                If TxtName.Text.Trim <> "" AndAlso CmbSection.SelectedValue IsNot Nothing Then
                    Dim chkInput As TLY_INPUT_AREAS = ServiceMaintenance.TlyInputAreasGetByName(CmbSection.SelectedValue, TxtName.Text.ToUpper)

                    If Not chkInput Is Nothing Then
                        If Action = ActionForm.CREAR Then
                            Alert = Alert + Lang.GetString("TlyInputNameDuplicatedAlert") + vbLf
                            Validate = False
                        ElseIf Action = ActionForm.EDITAR AndAlso chkInput.INA_ID <> o.INA_ID Then
                            Alert = Alert + Lang.GetString("TlyInputNameDuplicatedAlert") + vbLf
                            Validate = False
                        End If
                    End If
                End If
            End If

            ' These checks run whatever the name result was, so their lines are added to the same
            ' alert.
            If CmbSection.SelectedValue = "0" Then
                Alert = Alert + Lang.GetString("TlyInputAreasSectionAlert") + vbLf
                Validate = False
            End If
            If CmbState.SelectedValue = "" Then
                Alert = Alert + Lang.GetString("TlyInputAreasStateAlert") + vbLf
                Validate = False
            End If
            If Validate = False Then
                MessageBox.Show(Alert, Lang.GetString("TlyInputAreasMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return Validate
    End Function

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            Using _
               Lang As _
                   New Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls before choosing; the first text is used for
                ' create, the second for edit.
                Dim StrMsg As String =
                        IIf(Action = ActionForm.CREAR, Lang.GetString("TlyInputAreasMsgBoxConfirm1Alert"),
                            Lang.GetString("TlyInputAreasMsgBoxConfirm2Alert"))

                If MessageBox.Show(StrMsg, Lang.GetString("TlyInputAreasMsgBoxConfirmAlert"), MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case ActionForm.CREAR
                            MessageBox.Show(Lang.GetString("TlyInputAreasCreatedAlert"),
                                            Lang.GetString("TlyInputAreasMsgBoxConfirmAlert"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        Case ActionForm.EDITAR
                            MessageBox.Show(Lang.GetString("TlyInputAreasEditedAlert"),
                                    Lang.GetString("TlyInputAreasMsgBoxConfirmAlert"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' DialogResult OK is set only after a confirmed save that did not throw, so
                    ' the caller can tell a save from a plain close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using

        End If

    End Sub

    Private Sub CreateEditTlyInputAreasForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            ' The worker runs asynchronously, so LoadValuesForms runs and the cursor is reset
            ' before the combos are filled; exceptions raised here are swallowed by the empty
            ' Catch.
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
End Class
