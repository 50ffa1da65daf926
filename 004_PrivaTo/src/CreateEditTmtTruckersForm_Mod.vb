' A Windows Forms dialog for creating or editing a trucker record, with a city chosen through a
' separate city-search dialog. The constructor fills the working view object from a grid row when
' editing. On load, a background worker fetches the state types. Its completion handler fills the
' state combo and, only when editing, copies the stored values into the controls and warns about
' inactive locations. Saving checks every field first, asks for confirmation, then writes the
' trucker through the maintenance service under the current user name and closes the dialog with
' an OK result.
Imports System.Resources
Imports TorreVo.CCLUtilidades
Imports FensaLia
Imports Util

Public Class CreateEditTmtTruckersForm_Mod
    Private ctx As SecurityContext
    ''' <summary>
    ''' Source row supplied by the caller. It is read only in edit mode, and it must be present
    ''' then.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private Action As Util.ActionForm
    Public o As VMT_TRUCKERS_VO1
    ''' <summary>
    ''' Entity sent to the service on save. Its TRK_ID is set only by LoadData, so a created trucker
    ''' keeps the default id.
    ''' </summary>
    Private oTrucker As TMT_TRUCKERS
    Private FlatLoad As Boolean
    ''' <summary>
    ''' Currently selected city. Save reads its CIT_ID. The city buttons replace it or set it to
    ''' Nothing.
    ''' </summary>
    Public oCities As TMT_CITIES
    Private StateCity As String = Nothing

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        ' Add any initialization after the InitializeComponent() call.
        Me.Action = Action
        SetResources()
        oCities = New TMT_CITIES
        oTrucker = New TMT_TRUCKERS

        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_TRUCKERS_VO1
                StateCity = "I"
            Case Util.ActionForm.EDITAR
                ' Each column named below must exist in the row and hold a value convertible to
                ' the property's type, or the constructor throws before the form is shown.
                o = New VMT_TRUCKERS_VO1
                o.TRK_ID = _Row("TRK_ID")
                o.TRK_UID = _Row("TRK_UID")
                o.TRK_NAME = _Row("TRK_NAME")
                o.TRK_ADDRESS = _Row("TRK_ADDRESS")
                o.TRK_CITY_ID = _Row("TRK_CITY_ID")
                o.TRK_EMAIL = _Row("TRK_EMAIL")
                o.TRK_NOTE = _Row("TRK_NOTE")
                o.TRK_PHONE = _Row("TRK_PHONE")
                o.TRK_STATE = _Row("TRK_STATE")
                o.CIT_CODE = _Row("CIT_CODE")
                o.CIT_NAME = _Row("CIT_NAME")
                o.CIT_STATE = _Row("CIT_STATE")
                o.DEP_ID = _Row("DEP_ID")
                o.DEP_CODE = _Row("DEP_CODE")
                o.DEP_NAME = _Row("DEP_NAME")
                o.DEP_STATE = _Row("DEP_STATE")
                o.COU_ID = _Row("COU_ID")
                o.COU_CODE = _Row("COU_CODE")
                o.COU_NAME = _Row("COU_NAME")
                o.COU_STATE = _Row("COU_STATE")
                StateCity = Nothing
        End Select

    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    ''' <summary>
    ''' A second call while a fetch is still running is ignored, so the state list is requested at
    ''' most once at a time.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' A failure here is passed on to the completion handler through e.Error.
            StateTypes = ServiceMaintenance.TlyStateTypes
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the UI thread after the fetch. When the worker failed the error is shown; when the
    ''' list is simply missing the handler leaves the combo empty without a message.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            Me.Cursor = Cursors.WaitCursor
            If e.Error IsNot Nothing OrElse StateTypes Is Nothing Then
                If e.Error IsNot Nothing Then ShowError(e.Error)
                Exit Sub
            End If
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Selecting index 0 expects the service to return at least one state type. In edit
            ' mode LoadData then overrides this default with the stored state.
            CmbState.SelectedIndex = 0
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw
        Finally
            TxtUid.Focus()
            ' FlatLoad stays False from Load until this point, whether or not loading succeeded.
            FlatLoad = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Called only in edit mode, after the state combo is bound, so that SelectedValue can match
    ''' the stored TRK_STATE.
    ''' </summary>
    Private Sub LoadData()

        oTrucker.TRK_ID = o.TRK_ID
        Dim oCitiesTemp As TMT_CIT_DEP_COU = ServiceMaintenance.TmtCitiesGetCitDeoCou(o.TRK_CITY_ID)

        ' The stored city is kept only when its country, department and city are all active.
        ' Otherwise oCities stays empty and the city label stays blank, so ValidateForm's city
        ' check makes the user pick a new city before saving.
        If o.COU_STATE <> StateMaintenance.I.ToString AndAlso o.DEP_STATE <> StateMaintenance.I.ToString AndAlso o.CIT_STATE <> StateMaintenance.I.ToString Then

            oCities.CIT_ID = o.TRK_CITY_ID
            oCities.CIT_NAME = o.CIT_NAME
            LblCityValue.Text = o.CIT_NAME
            ShowCharBtns(2)

        Else
            ShowCharBtns(1)
        End If

        TxtUid.Text = o.TRK_UID
        TxtName.Text = o.TRK_NAME
        TxtAddress.Text = o.TRK_ADDRESS
        TxtPhone.Text = o.TRK_PHONE
        TxtEmail.Text = o.TRK_EMAIL
        CmbState.SelectedValue = o.TRK_STATE
        TxtNote.Text = o.TRK_NOTE

        StateInactive()
    End Sub

    ''' <summary>
    ''' Country, department and city are checked in that order and only the first inactive level
    ''' produces text. An inactive country also names the department and city it makes inactive. For
    ''' example, an active country with an inactive department gives two lines, one for the
    ''' department and one for the city.
    ''' </summary>
    Private Sub StateInactive()
        Try
            Dim Nostate As Boolean = True
            Dim Messaje As String = ""
            Dim rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Using rm
                If o.COU_STATE = StateMaintenance.I.ToString Then
                    Messaje += rm.GetString("TmtCountriesStateInactiveAlert") + " [" + o.COU_NAME + "]." + vbLf
                    Messaje += rm.GetString("TmtDepartmentInactiveByCountryAlert") + " [" + o.DEP_NAME + "]." + vbLf
                    Messaje += rm.GetString("TmtCityInactiveByCountryAlert") + " [" + o.CIT_NAME + "]." + vbLf
                    Nostate = False
                ElseIf o.DEP_STATE = StateMaintenance.I.ToString Then
                    Messaje += rm.GetString("TmtDepartmentsStateInactiveAlert") + " [" + o.DEP_NAME + "]." + vbLf
                    Messaje += rm.GetString("TmtCityInactiveByDepartmentAlert") + " [" + o.CIT_NAME + "]." + vbLf
                    Nostate = False
                ElseIf o.CIT_STATE = StateMaintenance.I.ToString Then
                    Messaje += rm.GetString("TmtCitiesStateInactiveAlert") + " [" + o.CIT_NAME + "]." + vbLf
                    Nostate = False
                End If

                If Nostate = False Then
                    MessageBox.Show(Messaje, rm.GetString("TlyPlatformsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Called from the constructor, so the labels come from the language resource file before any
    ''' data is loaded.
    ''' </summary>
    Private Sub SetResources()

        Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rm.GetString("TmtTruckersPathMenuLbl")
            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
            GrpLocation.Text = rm.GetString("TmtTruckersGrpLocationLbl")
            LblCity.Text = rm.GetString("TmtCityNameLbl")
            LblUid.Text = rm.GetString("TmtTruckersUidLbl")
            BtnCitiesChange.Text = rm.GetString("AppChangeBtn")
            GrpData.Text = rm.GetString("TmtTruckersGrpDataLbl")
            LblName.Text = rm.GetString("TmtTruckerNameLbl")
            LblAddress.Text = rm.GetString("TmtTruckersAddressLbl")
            LblPhone.Text = rm.GetString("TmtTruckersPhoneLbl")
            LblEmail.Text = rm.GetString("TmtTruckersEmailLbl")
            LblState.Text = rm.GetString("TmtTruckersStateLbl")
            LblNote.Text = rm.GetString("TmtTruckersNoteLbl")
            LblPathMenu.Text = rm.GetString("TmtTruckersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs in Load while the worker may still be fetching, so the title depends only on Action and
    ''' not on loaded data.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rm.GetString("TmtTruckersTitleCreateLbl")
                        LblTitle.Text = rm.GetString("TmtTruckersTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = rm.GetString("TmtTruckersTitleEditLbl")
                        LblTitle.Text = rm.GetString("TmtTruckersTitleEditLbl")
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
    ''' All failed checks are gathered into one message and shown together, instead of stopping at
    ''' the first problem. The function returns False whenever any check fails.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim valido As Boolean = True
        Dim message As String = ""

        Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)

            ' The label is filled only when a city is selected, so a non-blank label implies
            ' oCities is set for Save.
            If LblCityValue.Text.Trim = "" Then
                message += rm.GetString("TmtTruckersCityAlert") & vbLf
                valido = False
            End If

            If TxtUid.Text.Trim = "" Then
                message += rm.GetString("TmtTruckersUidAlert") & vbLf
                valido = False
            ElseIf Not ValidateOnlyNumber(TxtUid.Text) Then
                message += rm.GetString("TmtTruckersUidNotValidAlert") & vbLf
                valido = False
            Else
                ' The UID is looked up only after it passes the blank and numeric checks.
                Dim oTrucker As TMT_TRUCKERS = ServiceMaintenance.TmtTruckersGetByUid(TxtUid.Text)
                If oTrucker IsNot Nothing Then
                    If Action = Util.ActionForm.CREAR Then
                        message += rm.GetString("TmtTruckerUidDuplicatedAlert") & vbLf
                        valido = False
                    ElseIf Action = Util.ActionForm.EDITAR AndAlso oTrucker.TRK_ID <> o.TRK_ID Then
                        message += rm.GetString("TmtTruckerUidDuplicatedAlert") & vbLf
                        valido = False
                    End If
                End If
            End If

            If TxtName.Text.Trim = "" Then
                message += rm.GetString("TmtTruckersNameAlert") & vbLf
                valido = False
            End If

            ' Phone and email are optional, and their format is checked only when something was
            ' typed.
            If TxtPhone.Text.Trim <> "" Then
                If Not ValidatePhone(TxtPhone.Text) Then
                    message += rm.GetString("TmtTruckersPhoneNotValidAlert") & vbLf
                    valido = False
                End If
            End If

            If TxtEmail.Text.Trim <> "" Then
                If Not ValidateEmail(TxtEmail.Text) Then
                    message += rm.GetString("TmtTruckersEmailNotValidAlert") & vbLf
                    valido = False
                End If
            End If

            If CmbState.SelectedValue = "" Then
                message += rm.GetString("TmtTruckersStateAlert") & vbLf
                valido = False
            ElseIf CmbState.SelectedValue = StateMaintenance.I.ToString Then
                If TxtNote.Text.Trim = "" AndAlso TxtNote.Text.Count <= 10 Then
                    message += rm.GetString("TmtTruckersNoteAlert") & vbLf
                    valido = False
                End If
            End If

            If valido = False Then
                MessageBox.Show(message, rm.GetString("TmtTruckersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using
        Return valido

    End Function

    ''' <summary>
    ''' Reached only after ValidateForm returned True and the user confirmed. Any service failure is
    ''' rethrown to BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Try

            oTrucker.TRK_CITY_ID = oCities.CIT_ID
            ' UID, name and address are stored in upper case, while phone, email and note are
            ' stored as typed.
            oTrucker.TRK_UID = TxtUid.Text.ToUpper
            oTrucker.TRK_NAME = TxtName.Text.ToUpper
            oTrucker.TRK_ADDRESS = TxtAddress.Text.ToUpper
            oTrucker.TRK_PHONE = TxtPhone.Text
            oTrucker.TRK_EMAIL = TxtEmail.Text
            oTrucker.TRK_STATE = CmbState.SelectedValue
            oTrucker.TRK_NOTE = TxtNote.Text

            Select Case Action
                Case Util.ActionForm.CREAR
                    ' The current user's name is passed along with the entity for the create or
                    ' update call.
                    ServiceMaintenance.TmtTruckersCreate(oTrucker, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TmtTruckersUpdate(oTrucker, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Chooses the create or edit confirmation text according to Action.
                Dim message As String = CStr(IIf(Action = Util.ActionForm.CREAR, rm.GetString("TmtTruckersMsgBoxConfirm1Alert"), rm.GetString("TmtTruckersMsgBoxConfirm2Alert")))
                If MessageBox.Show(message, rm.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    ' If Save throws, the steps below are skipped, so no success message is shown
                    ' and the form stays open.
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(rm.GetString("TmtTruckersCreatedAlert"), rm.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(rm.GetString("TmtTruckersEditedAlert"), rm.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' The OK result lets the caller tell a saved record apart from a plain close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 shows only the pick-city button, and mode 2 shows the remove and change buttons. Any
    ''' other value leaves all three hidden, because every button is hidden first.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            BtnCities.Visible = False
            BtnCitiesSupr.Visible = False
            BtnCitiesChange.Visible = False
            Select Case ActionShow
                Case 1
                    BtnCities.Visible = True
                Case 2
                    BtnCitiesSupr.Visible = True
                    BtnCitiesChange.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnCities_Click(sender As Object, e As EventArgs) Handles BtnCities.Click
        Try
            ' The zero argument is passed along with the create action, and no city id is
            ' preselected in the search dialog.
            Dim oFindTmtCitiesForm As New FindTmtCitiesForm(ctx, Util.ActionForm.CREAR, 0)
            ' The value returned by the search dialog replaces oCities, and it counts as a
            ' selection only when the dialog also ended with OK.
            oCities = oFindTmtCitiesForm.ShowDialog()
            If oCities IsNot Nothing AndAlso oFindTmtCitiesForm.DialogResult = DialogResult.OK Then
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears both the city and its label, so validation will demand a new city.
    ''' </summary>
    Private Sub BtnCitiesSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesSupr.Click
        oCities = Nothing
        LblCityValue.Text = ""
        ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' Opens the search dialog with the current city's id. Unlike the pick handler, a cancelled
    ''' change also drops the previous city.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnCitiesChange.Click
        Try

            Dim oFindTmtCitiesForm As New FindTmtCitiesForm(ctx, Util.ActionForm.EDITAR, oCities.CIT_ID)
            oCities = oFindTmtCitiesForm.ShowDialog()
            If oCities IsNot Nothing AndAlso oFindTmtCitiesForm.DialogResult = DialogResult.OK Then
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            Else
                oCities = Nothing
                LblCityValue.Text = ""
                ShowCharBtns(1)
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub CreateEditTmtTruckersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The worker runs asynchronously, so Load returns before the state list is bound. The
            ' data controls are filled later, by the completion handler.
            StartWorker1()
            LoadValuesForms()
            ' Exceptions raised here are caught and ignored, and only the cursor is restored.
            FlatLoad = False

        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
