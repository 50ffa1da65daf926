' A Windows Forms dialog that creates or edits one owner record, picks the owner's city and links
' or unlinks depots for it. For EDITAR, the constructor copies the caller's DataRow into the view
' object o. Load starts a background worker that fetches state types, plants and, for CREAR, a new
' owner id; its completion handler binds the state combo and depot grid and, when editing, fills
' the controls through LoadData. Save validates the fields, copies the control values into oOwner,
' calls Create or Update and then SaveChanges on the one ContextMaintenance shared by all DAOs.
' Depot link and unlink call the depot DAO as soon as the button is clicked, without waiting for
' Save, and keep Depots, hDepots and the grid in step.
Imports TorreVo.BRIVIVIAUtilidades

Public Class CreateEditTmtOwnersForm_Mod

#Region "Properties"

    '//Context para acceder a la BD
    Private ctx As FensaLia.SecurityContext

    '//Row actual para operar en esta ventana
    Private _Row As DataRow = Nothing

    '//Conexion
    Private Context As ContextMaintenance
    ''' <summary>
    ''' Every DAO below is built on the same ContextMaintenance in the constructor, so the
    ''' Context.SaveChanges call in Save acts on the context they all use.
    ''' </summary>
    Private TmtCitiesDao As TmtCitiesDao
    Private TmtOwnersDao As TmtOwnersDao
    Private TmtDepotsDao As TmtDepotsDao
    Private TmtStatesDao As TmtStatesDao
    Private TmtOwnerDepotsDao As TmtOwnerDepotsDao
    ''' <summary>
    ''' Built when the field initialises; in this form it is used only to load Plants in the worker.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    '//Accion a realizar : Crear, Editar, Inactivar
    Private Action As Util.ActionForm

    '//Registros necesarios en el form
    Public o As VMT_OWNERS_VO1 '//Registro Owner VO
    ''' <summary>
    ''' The entity written by Save. For CREAR its OWN_ID comes from the worker; for EDITAR, LoadData
    ''' copies it from o.
    ''' </summary>
    Dim oOwner As TMT_OWNERS '//Owner DO
    ''' <summary>
    ''' Holds the selected city; Save reads CIT_ID from it. The remove-city button replaces it with
    ''' an empty instance.
    ''' </summary>
    Public oCities As TMT_CITIES '//City
    ''' <summary>
    ''' Backs the depot grid. The worker replaces it with an empty list, ShowDepots reloads it, and
    ''' link and unlink add or remove single items.
    ''' </summary>
    Public Depots As List(Of TMT_OWNER_DEPOTS_V02)

    ''' <summary>
    ''' Set to False at the end of Load and to True in the worker's completion handler. Completion
    ''' is raised on the UI thread only after Load returns, so it ends as True.
    ''' </summary>
    Private FlatLoad As Boolean

#End Region

#Region "Load All"

    ''' <summary>
    ''' The Row argument is required for EDITAR: each _Row(...) read below throws a
    ''' NullReferenceException when Row is Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)

        '// Este call es necesario para el diseñador.
        InitializeComponent()

        '// Add cualquier inicialización después del Call InitializeComponent().
        ctx = _ctx
        Me._Row = Row
        ' Me. is required because the parameter named Action shadows the field.
        Me.Action = Action

        '//Aplica los resources
        Call SetResources()

        '//Sets
        Context = New ContextMaintenance
        Me.TmtCitiesDao = New TmtCitiesDao(Context)
        Me.TmtOwnersDao = New TmtOwnersDao(Context)
        Me.TmtDepotsDao = New TmtDepotsDao(Context)
        Me.TmtCitiesDao = New TmtCitiesDao(Context)
        Me.TmtStatesDao = New TmtStatesDao(Context)
        Me.TmtOwnerDepotsDao = New TmtOwnerDepotsDao(Context)

        ' Both objects start empty so later code can set properties on them without null checks.
        ' In create mode oCities stays empty until a city is picked.
        oCities = New TMT_CITIES
        oOwner = New TMT_OWNERS
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_OWNERS_VO1
            Case Util.ActionForm.EDITAR
                o = New VMT_OWNERS_VO1


                ' Each column name must exist in the row's table, or the DataRow indexer throws
                ' ArgumentException and the form is never built.
                o.CIT_CODE = _Row("CIT_CODE")
                o.CIT_NAME = _Row("CIT_NAME")
                o.CIT_STATE = _Row("CIT_STATE")
                o.COU_CODE = _Row("COU_CODE")
                o.COU_ID = _Row("COU_ID")
                o.COU_NAME = _Row("COU_NAME")
                o.COU_STATE = _Row("COU_STATE")
                o.COUNT_DEPOTS = _Row("COUNT_DEPOTS")
                o.DEP_CODE = _Row("DEP_CODE")
                o.DEP_ID = _Row("DEP_ID")
                o.DEP_NAME = _Row("DEP_NAME")
                o.DEP_STATE = _Row("DEP_STATE")
                o.OWN_ADDRESS = _Row("OWN_ADDRESS")
                o.OWN_CITY_ID = _Row("OWN_CITY_ID")
                o.OWN_CONTACT = _Row("OWN_CONTACT")
                o.OWN_EMAIL = _Row("OWN_EMAIL")
                o.OWN_ID = _Row("OWN_ID")
                o.OWN_NAME = _Row("OWN_NAME")
                o.OWN_PCL = _Row("OWN_PCL")
                o.OWN_PHONE1 = _Row("OWN_PHONE1")
                o.OWN_PHONE2 = _Row("OWN_PHONE2")
                o.OWN_STATE = _Row("OWN_STATE")
                o.OWN_UID = _Row("OWN_UID")

        End Select

    End Sub


    '// Lenguage
    Private Sub SetResources()
        ' Every caption comes from the resource set at langFile. The form's Name is also set, to
        ' the same path-menu string used for LblPathMenu.
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            Name = res.GetString("TmtOwnersPathMenuLbl")
            BtnSave.Text = res.GetString("AppSaveBtn")
            BtnClose.Text = res.GetString("AppCloseBtn")
            GrpLocation.Text = res.GetString("TmtOwnersGrpLocationLbl2")
            LblCity.Text = res.GetString("TmtCityNameLbl")
            LblUid.Text = res.GetString("TmtProvidersUidLbl")
            BtnCitiesChange.Text = res.GetString("AppChangeBtn")
            GrpData.Text = res.GetString("TmtOwnerssGrpDataLbl")
            LblName.Text = res.GetString("TmtOwnerNameLbl")
            LblContact.Text = res.GetString("TmtOwnersContactLbl")
            LblAddress.Text = res.GetString("TmtOwnersAddressLbl")
            LblPhone1.Text = res.GetString("TmtOwnersPhone1Lbl")
            LblPhone2.Text = res.GetString("TmtOwnersPhone2Lbl")
            LblEmail.Text = res.GetString("TmtOwnersEmailLbl")
            LblState.Text = res.GetString("TmtOwnersStateLbl")
            LblPLC.Text = res.GetString("TmtOwnersPlcLbl")
            RbtPlcYes.Text = res.GetString("TmtOwnerPlcYesRbt")
            RbtPlcNo.Text = res.GetString("TmtOwnerPlcNoRbt")
            GrpDepot.Text = res.GetString("TmtDepotNameLbl")
            LblTotalDepot.Text = res.GetString("TmtOwnersTotalDepotLbl")
            BtnLink.Text = res.GetString("AppLinkBtn")
            BtnUnlink.Text = res.GetString("AppUnlinkBtn")
            LblPathMenu.Text = res.GetString("TmtOwnersPathMenuLbl")
        End Using
    End Sub

    '//Aplica los estilos para las diferentes columnas de objetos
    Private Sub ApplyCustomStyleDG1()
        '//Hide
        For Each Column As DataGridViewColumn In DataGridView1.Columns
            ' Every column is hidden first. The calls below then configure only the depot code,
            ' name and state columns.
            Column.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            ' hColors is never assigned, so each call receives the default Color structure.
            Dim hColors As Color
            ApplyCustomStyleDColumn(DataGridView1, "DPT_CODE", res.GetString("TmtDepotsCodeLbl"), 60, 1, True, hColors)
            ApplyCustomStyleDColumn(DataGridView1, "DPT_NAME", res.GetString("TmtDepotNameLbl"), 180, 2, True, hColors)
            ApplyCustomStyleDColumn(DataGridView1, "DPT_STATE", res.GetString("TmtDepotsStateLbl"), 60, 3, True, hColors)
        End Using

    End Sub

    '//Load del Form
    Private Sub CreateEditTmtOwnersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception here is swallowed, and the Finally block always restores the cursor.
        Try

            Cursor = Cursors.WaitCursor
            ' RunWorkerAsync returns at once, so LoadValuesForms runs before any data arrives. Its
            ' DepotsBtns call therefore sees an empty grid, disables Unlink and shows a count of
            ' 0.
            StartWorker1()
            LoadValuesForms()
            FlatLoad = False

        Catch ex As Exception
            '//Do Nothing
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    '//Carga de datos basicos del Form - Hilo
    Dim WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread and read on the UI thread in the completion handler. They are
    ''' never touched while the worker runs.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Plants As List(Of TMT_PLANTS_VL)

    '//Llama el Start del thread
    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException if the worker is busy, so a second call
        ' while loading is simply ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    '//Asincroniza - Inicia el Hilo
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Runs on a thread-pool thread, so it only calls DAOs and sets fields, never controls. For
        ' CREAR, the new id is copied into both o and oOwner so that LblIdValue and Save's Create
        ' use the same value. Exceptions are rethrown and reach the completion handler as e.Error.
        Try
            If Action = Util.ActionForm.CREAR Then
                o.OWN_ID = TmtOwnersDao.GetUID()
                oOwner.OWN_ID = o.OWN_ID
            End If
            Depots = New List(Of TMT_OWNER_DEPOTS_V02)
            StateTypes = TmtStatesDao.GetTlyStateTypes
            Plants = ServiceMaintenance.TmtPlantsGetByCList(0, Nothing)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '//Ejecuta cuando termino el hilo - BackgroundWorker1
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.Cursor = Cursors.WaitCursor

            ' After an error the handler shows it and exits, but the Finally block still focuses
            ' TxtUid and sets FlatLoad to True.
            If e.Error IsNot Nothing Then
                ShowError(e.Error)
                Exit Sub
            End If

            '//Combobox States
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            '//DataGrid  
            DataGridView1.DataSource = New List(Of TMT_OWNER_DEPOTS_V02)
            ApplyCustomStyleDG1()


            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            Else
                ' BtnLink later parses LblIdValue.Text as the owner id, so in create mode linking
                ' depends on this value being shown.
                LblIdValue.Text = o.OWN_ID
            End If

        Catch ex As Exception
            Throw
        Finally
            TxtUid.Focus()
            FlatLoad = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '//Carga los datos del form - Editar
    Private Sub LoadData()

        ' The city is kept only when it is not inactive. Example: when CIT_STATE is "I", oCities
        ' stays empty, LblCityValue stays blank and only the search button shows, so ValidateForm
        ' rejects the save until another city is picked.
        oOwner.OWN_ID = o.OWN_ID

        If o.CIT_STATE <> Util.StateMaintenance.I.ToString Then
            oCities.CIT_ID = o.OWN_CITY_ID
            oCities.CIT_NAME = o.CIT_NAME
            LblCityValue.Text = o.CIT_NAME
            ShowCharBtns(2)
        Else
            ShowCharBtns(1)
        End If

        LblIdValue.Text = oOwner.OWN_ID
        TxtUid.Text = o.OWN_UID
        TxtName.Text = o.OWN_NAME
        TxtContact.Text = o.OWN_CONTACT
        TxtAddress.Text = o.OWN_ADDRESS
        TxtPhone1.Text = o.OWN_PHONE1
        TxtPhone2.Text = o.OWN_PHONE2
        TxtEmail.Text = o.OWN_EMAIL
        CmbState.SelectedValue = o.OWN_STATE

        ' Only "Y" selects Yes; any other value, empty included, selects No.
        If o.OWN_PCL = "Y" Then
            RbtPlcYes.Checked = True
        Else
            RbtPlcNo.Checked = True
        End If

        '//Depots
        ShowDepots()
        ' The loop variable o shadows the form's o field inside the loop. Hashtable.Add throws
        ' ArgumentException on a duplicate key, so two rows with the same depot id would stop
        ' LoadData here.
        For Each o As TMT_OWNER_DEPOTS_V02 In Depots
            hDepots.Add(o.ODP_DEPOT_ID, o)
        Next

        ' The button state and count are refreshed after the grid is bound; StateInactive then
        ' warns about inactive locations.
        DepotsBtns()
        StateInactive()

    End Sub

    '//Carga todos los models del grid de depots
    Private Sub ShowDepots()
        Try

            ' The grid is bound to an array copy, so later changes to Depots only show after
            ' another rebind, which link and unlink both do. If the DAO fails, the error is shown
            ' and Depots keeps its previous value.
            Depots = TmtOwnerDepotsDao.GetByOwner(o.OWN_ID)
            DataGridView1.DataSource = Depots.ToArray

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    '//Verifica los niveles deferentes de inactivos
    Private Sub StateInactive()
        Try

            ' The most general level is checked first, and only one level is reported. Example:
            ' with an active country and a department whose state is "I", the alert gets two lines
            ' (department, then city) and the message box is shown.
            Dim Show As Boolean = True
            Dim strAlert As String = ""

            Using res As New Resources.ResXResourceSet(My.Resources.langFile)
                If o.COU_STATE = Util.StateMaintenance.I.ToString Then
                    strAlert &= res.GetString("TmtCountriesStateInactiveAlert") & " [" & o.COU_NAME & "]." & vbLf
                    strAlert &= res.GetString("TmtDepartmentInactiveByCountryAlert") & " [" & o.DEP_NAME & "]." & vbLf
                    strAlert &= res.GetString("TmtCityInactiveByCountryAlert") & " [" & o.CIT_NAME & "]." & vbLf
                    Show = False
                ElseIf o.DEP_STATE = Util.StateMaintenance.I.ToString Then
                    strAlert &= res.GetString("TmtDepartmentsStateInactiveAlert") & " [" & o.DEP_NAME & "]." & vbLf
                    strAlert &= res.GetString("TmtCityInactiveByDepartmentAlert") & " [" & o.CIT_NAME & "]." & vbLf
                    Show = False
                ElseIf o.CIT_STATE = Util.StateMaintenance.I.ToString Then
                    strAlert &= res.GetString("TmtCitiesStateInactiveAlert") & " [" & o.CIT_NAME & "]." & vbLf
                    Show = False
                End If
                If Not Show Then
                    MessageBox.Show(strAlert,
                                    res.GetString("TlyPlatformsMsgBoxConfirmAlert"),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Asterisk,
                                    MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '//Carga el grid - OwnerId
    Private Sub ShowDepots(OwnerId As Long)

        ' Unlike the parameterless overload, this binds the DAO result directly and leaves Depots
        ' and hDepots untouched. It then refreshes the unlink button and the count.
        DataGridView1.DataSource = TmtOwnerDepotsDao.GetByOwner(OwnerId)
        DepotsBtns()

    End Sub

    '//Habilita o deshabilita el boton UNLINK de acuerdo al estado
    Private Sub DepotsBtns()
        ' Example: with three depots bound, Unlink is enabled and LblOwnerValue shows 3; with
        ' none, Unlink is disabled and it shows 0.
        If DataGridView1.Rows.Count > 0 Then
            BtnUnlink.Enabled = True
        Else
            BtnUnlink.Enabled = False
        End If
        LblOwnerValue.Text = DataGridView1.RowCount
    End Sub

    '//Evalua los datos del form de acuerdo a la acción que se escogio
    '// Acciones : Crear, editar
    Private Sub LoadValuesForms()

        ' Only CREAR and EDITAR set a title; any other action leaves the designer captions.
        Try
            DepotsBtns()

            Using res As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = res.GetString("TmtOwnersTitleCreateLbl")
                        LblTitle.Text = res.GetString("TmtOwnersTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = res.GetString("TmtOwnersTitleEditLbl")
                        LblTitle.Text = res.GetString("TmtOwnersTitleEditLbl")

                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '//Controla los botones de la City de acuerdo a las diferentes acciones
    Private Sub ShowCharBtns(ActionShow As Long)
        '// Char controles
        Try
            ' All three city buttons are hidden first. Mode 1 then shows only the search button,
            ' mode 2 shows remove and change, and any other value leaves all three hidden.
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

#End Region

#Region "Close Form"

    '//Cerrar el Form
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closes without calling Save. Depot links and unlinks made in this session were already
        ' sent to the DAO when their buttons were clicked.
        Me.Close()
    End Sub


#End Region

#Region "Save"

    '//Valida el formulario
    Private Function ValidateForm() As Boolean

        ' Every failed check appends its own line, so the user sees all problems in one message
        ' instead of only the first.
        Dim Success As Boolean = True
        Dim strAlert As String = ""

        Using res As New Resources.ResXResourceSet(My.Resources.langFile)

            If LblCityValue.Text.Trim = "" Then
                strAlert &= res.GetString("TmtOwnersCityAlert") & vbLf
                Success = False
            End If

            If TxtUid.Text.Trim = "" Then
                strAlert &= res.GetString("TmtOwnersUidAlert") & vbLf
                Success = False
            Else
                ' In create mode, any owner with this UID counts as a duplicate. In edit mode,
                ' only another owner's record does. Example: keeping an unchanged UID returns the
                ' same OWN_ID and passes. The local o shadows the field, hence Me.o.
                Dim o As TMT_OWNERS = TmtOwnersDao.GetByUid(TxtUid.Text.Trim)
                If o IsNot Nothing Then
                    If Action = Util.ActionForm.CREAR Then
                        strAlert &= res.GetString("TmtOwnersCodeDuplicatedAlert") & vbLf
                        Success = False
                    ElseIf Action = Util.ActionForm.EDITAR AndAlso o.OWN_ID <> Me.o.OWN_ID Then
                        strAlert &= res.GetString("TmtOwnersCodeDuplicatedAlert") & vbLf
                        Success = False
                    End If
                End If
            End If

            If TxtName.Text.Trim = "" Then
                strAlert &= res.GetString("TmtOwnerNameAlert") & vbLf
                Success = False
            End If

            If TxtAddress.Text.Trim = "" Then
                strAlert &= res.GetString("TmtOwnersAddressAlert") & vbLf
                Success = False
            End If


            ' Email and both phones are optional and are checked only when they are not blank.
            If TxtEmail.Text.Trim <> "" AndAlso Not ValidateEmail(TxtEmail.Text) Then '//Email
                strAlert &= res.GetString("TmtOwnersEmailNotValidAlert") & vbLf
                Success = False
            End If

            If TxtPhone1.Text.Trim <> "" AndAlso Not ValidatePhone(TxtPhone1.Text) Then '//Cell Phone1
                strAlert &= res.GetString("TmtOwnersPhone1NotValidAlert") & vbLf
                Success = False
            End If

            If TxtPhone2.Text.Trim <> "" AndAlso Not ValidatePhone(TxtPhone2.Text) Then '//Cell Phone2
                strAlert &= res.GetString("TmtOwnersPhone2NotValidAlert") & vbLf
                Success = False
            End If

            ' SelectedValue is an Object, so this is a late-bound comparison, and a missing
            ' selection (Nothing) also compares equal to "".
            If CmbState.SelectedValue = "" Then
                strAlert &= res.GetString("TmtOwnersStateAlert") & vbLf
                Success = False
            End If
            If Not Success Then
                MessageBox.Show(strAlert, res.GetString("TmtOwnersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return Success

    End Function

    '//Guarda el formulario
    Private Sub Save()
        Try
            ' Uid is upper-cased and trimmed; name, contact and address are upper-cased but not
            ' trimmed; phones and email are stored as typed. In edit mode with an unchanged city,
            ' CIT_ID is the OWN_CITY_ID copied in LoadData.
            oOwner.OWN_CITY_ID = oCities.CIT_ID
            oOwner.OWN_UID = TxtUid.Text.ToUpper.Trim
            oOwner.OWN_NAME = TxtName.Text.ToUpper
            oOwner.OWN_CONTACT = TxtContact.Text.ToUpper
            oOwner.OWN_ADDRESS = TxtAddress.Text.ToUpper
            oOwner.OWN_PHONE1 = TxtPhone1.Text
            oOwner.OWN_PHONE2 = TxtPhone2.Text
            oOwner.OWN_EMAIL = TxtEmail.Text
            oOwner.OWN_STATE = CmbState.SelectedValue

            ' Create or Update is chosen by the form's action, with the user name from ctx.
            ' SaveChanges then runs once for either case, and any exception is rethrown to
            ' BtnSave_Click.
            Select Case Action
                Case Util.ActionForm.CREAR '//Crear
                    TmtOwnersDao.Create(oOwner, ctx.UserName)
                Case Util.ActionForm.EDITAR '//Editar
                    TmtOwnersDao.Update(oOwner, ctx.UserName)

            End Select
            '//Guarda el form
            Context.SaveChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '//Guardar BtnClick
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        ' The sequence is: validate, ask for confirmation, save. If Save throws, the error is
        ' shown and the form stays open with its data.
        If ValidateForm() Then
            Using res As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim strAlert As String = IIf(Action = Util.ActionForm.CREAR, res.GetString("TmtOwnersMsgBoxConfirm1Alert"), res.GetString("TmtOwnersMsgBoxConfirm2Alert"))

                If MessageBox.Show(strAlert, res.GetString("TmtOwnersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    Try
                        Save()
                    Catch ex As Exception
                        ShowError(ex)
                        Exit Sub
                    End Try

                    Select Case Action
                        Case Util.ActionForm.CREAR '//Crear
                            MessageBox.Show(res.GetString("TmtOwnersCreatedAlert"), res.GetString("TmtOwnersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR '//Editar
                            MessageBox.Show(res.GetString("TmtOwnersEditedAlert"), res.GetString("TmtOwnersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End Select

                    ' Setting DialogResult to OK lets the caller tell a completed save apart from
                    ' a plain close.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            End Using
        End If

    End Sub

#End Region

#Region "TmtCities"

    '//Click del SearchForm Button Cities
    Private Sub BtnCities_Click(sender As Object, e As EventArgs) Handles BtnCities.Click
        Try

            ' The city returned by ShowDialog is assigned straight to oCities. Unless a city came
            ' back with OK, the buttons fall back to search-only.
            Dim Form As New FindTmtCitiesForm(ctx, Util.ActionForm.CREAR, 0)
            oCities = Form.ShowDialog
            If oCities IsNot Nothing AndAlso Form.DialogResult = Windows.Forms.DialogResult.OK Then
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    '//Limpia los datos de los tmtCities
    Private Sub BtnCitiesSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesSupr.Click
        ' Blanking the label makes ValidateForm require a new city before saving.
        oCities = New TMT_CITIES
        LblCityValue.Text = ""
        ShowCharBtns(1)
    End Sub

    '//Muestra la busqueda para cambio de ciudad
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnCitiesChange.Click

        Try

            ' The current CIT_ID is passed in, and the result is kept in a local. oCities is
            ' replaced only when a city comes back with OK, so cancelling keeps the previous city.
            Dim Form As New FindTmtCitiesForm(ctx, Util.ActionForm.EDITAR, oCities.CIT_ID)
            Dim oCity As TMT_CITIES = Form.ShowDialog
            If oCity IsNot Nothing AndAlso Form.DialogResult = Windows.Forms.DialogResult.OK Then
                oCities = oCity
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

#End Region

#Region "Depot"

    '//Link Depot
    Private hDepots As New Hashtable()
    ''' <summary>
    ''' hDepots is keyed by depot id and blocks linking the same depot twice. The picker is opened
    ''' for the owner id shown in LblIdValue. On OK with a depot not yet present, an owner-depot
    ''' entity is built with its flags set to "N", a matching view row is added to Depots and
    ''' hDepots, the DAO creates or updates it, and the grid is rebound.
    ''' </summary>
    Private Sub BtnLink_Click(sender As Object, e As EventArgs) Handles BtnLink.Click
        Try
            Dim Form As New FindTmtDepotsOthersForm(ctx, LblIdValue.Text, Util.ActionForm.CREAR)
            Dim oDepot As TMT_DEPOTS = Form.ShowDialog
            If Form.DialogResult = Windows.Forms.DialogResult.OK Then
                '//Verifica que no esta en la Tabla Hash
                If Not hDepots.Contains(oDepot.DPT_ID) Then
                    ' CType throws if the label is blank or not numeric, for example before the
                    ' worker has finished in create mode. The Catch below shows that error.
                    Dim OwnerId As Long = CType(LblIdValue.Text, Long)
                    Dim isNew As Boolean = False
                    '//Verifica si existe el TMT_OWNER_DEPOTS
                    Dim oOwnerDepots As TMT_OWNER_DEPOTS = TmtOwnerDepotsDao.GetByOwnerAndDepot(OwnerId, oDepot.DPT_ID)
                    Dim ODP_ID As Long
                    ' If a row already exists for this owner and depot, its ODP_ID is reused and
                    ' the row is updated, which writes ODP_DELETED back as "N". Otherwise a new id
                    ' is fetched and Create is used.
                    If oOwnerDepots Is Nothing Then
                        isNew = True
                        ODP_ID = TmtOwnerDepotsDao.GetUID
                    Else
                        ODP_ID = oOwnerDepots.ODP_ID
                    End If
                    '//Crea el TMT_OWNER_DEPOTS
                    Dim NewOwnerDepots As New TMT_OWNER_DEPOTS
                    NewOwnerDepots.ODP_ID = ODP_ID
                    NewOwnerDepots.ODP_OWNER_ID = OwnerId
                    NewOwnerDepots.ODP_DEPOT_ID = oDepot.DPT_ID
                    NewOwnerDepots.ODP_ENABLE_CARTONIZACION = "N"
                    NewOwnerDepots.ODP_PCL = "N"
                    NewOwnerDepots.ODP_DELETED = "N"

                    '//Crea el nuevo model
                    Dim newDepot As New TMT_OWNER_DEPOTS_V02
                    newDepot.ODP_ID = NewOwnerDepots.ODP_ID
                    newDepot.ODP_DEPOT_ID = NewOwnerDepots.ODP_DEPOT_ID
                    newDepot.ODP_OWNER_ID = NewOwnerDepots.ODP_OWNER_ID
                    newDepot.DPT_NAME = oDepot.DPT_NAME
                    newDepot.DPT_CODE = oDepot.DPT_CODE
                    newDepot.DPT_STATE = oDepot.DPT_STATE
                    Depots.Add(newDepot)
                    hDepots.Add(newDepot.ODP_DEPOT_ID, newDepot)

                    '//Crea o actualiza
                    If isNew Then
                        TmtOwnerDepotsDao.Create(NewOwnerDepots, ctx.UserName)
                    Else
                        TmtOwnerDepotsDao.Update(NewOwnerDepots, ctx.UserName)
                    End If

                    '//BindingSource
                    DataGridView1.DataSource = Depots.ToArray
                    DepotsBtns()

                End If
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    '//Unlink Depot
    Private Sub BtnUnlink_Click(sender As Object, e As EventArgs) Handles BtnUnlink.Click
        ' Only the first selected row is unlinked. Removing it from hDepots lets the same depot be
        ' linked again later.
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim oDepot As TMT_OWNER_DEPOTS_V02 = DataGridView1.SelectedRows(0).DataBoundItem
            hDepots.Remove(oDepot.ODP_DEPOT_ID)
            TmtOwnerDepotsDao.Unlink(oDepot.ODP_ID, ctx.UserName)
            ' The bound array holds the same object references as Depots, so Remove finds the
            ' selected item.
            Depots.Remove(oDepot)
            DataGridView1.DataSource = Depots.ToArray
            DepotsBtns()
        End If

    End Sub

    '//Edita Depots
    Private Sub BtnDepots_Click(sender As Object, e As EventArgs) Handles BtnDepots.Click
        Try

            ' ShowDepots reloads Depots and the grid from the DAO; hDepots and the count label are
            ' left as they were.
            Dim Form As New FindTmtDepotsCEForm(ctx)

            ' This ShowDialog returns True only when the dialog saved, so a Cancel leaves the grid
            ' as it is.
            If Form.ShowDialog Then
                ShowDepots()
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

End Class
