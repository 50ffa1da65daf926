Imports System.Deployment.Application
Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports FensaLia
Imports TorreVo.CCLUtilidades
Imports Oracle.DataAccess.Client
Imports System.Xml

Public Class LoginFrm
    'note 2.0.0 securityContext 
    Private ctx As SecurityContext
    ''' <summary>
    ''' Replaced with a fresh instance in the update handler before the repository URL is requested.
    ''' </summary>
    Private ServiceMain As IServiceMain = New ServiceMain()
    Private Win32_Id As New Win32_Id()
    ''' <summary>
    ''' Machine identifier written by the worker in DoWork and read in RunWorkerCompleted and
    ''' ActionForm; it stays empty until the worker has run.
    ''' </summary>
    Private Id As String = String.Empty
    ''' <summary>
    ''' Cities feeds the first combo; Plants is keyed by city id, Depots by plant id and Owners by
    ''' depot id, each value being the list for the next combo. A collection is replaced only when
    ''' its key exists in AppModule._HashTables; otherwise it keeps its empty default.
    ''' </summary>
    Private Cities As New List(Of TMT_CITIES)
    Private Plants As New Hashtable
    Private Depots As New Hashtable
    Private Owners As New Hashtable

    ''' <summary>
    ''' InitializeComponent must run before SetResources because SetResources writes into the
    ''' controls. StartWorker then loads the combo data asynchronously, so the combos fill after
    ''' construction returns.
    ''' </summary>
    Public Sub New(ByRef _ctx As Fensalia.SecurityContext)

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
        StartWorker()

        ' Inicialice algún elemento después de la llamada a InitializeComponent().
    End Sub


    Private Sub SetResources()
        ' Captions are read from the language resource set; keys missing from it give Nothing,
        ' leaving the label empty.
        Using resxSet As New ResXResourceSet(My.Resources.langFile)
            ' Set the Text propety like any Form
            If My.Application.Info.Title <> "" Then
                Me.Text = My.Application.Info.Title
            Else
                Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            LblTitle.Text = resxSet.GetString("LoginFrmTitleLbl")
            BtnLogin.Text = resxSet.GetString("LoginFrmLoginBtn")
            BtnExit.Text = resxSet.GetString("LoginFrmExitBtn")
            LblUsername.Text = resxSet.GetString("LoginFrmUsernameLbl")
            LblPassword.Text = resxSet.GetString("LoginFrmPasswordLbl")
            LblCity.Text = resxSet.GetString("LoginFrmCityLbl")
            LblPlant.Text = resxSet.GetString("LoginFrmPlantLbl")
            LblDepot.Text = resxSet.GetString("LoginFrmDepotLbl")
            LblOwner.Text = resxSet.GetString("LoginFrmOwnerLbl")
            ' The version shown here is also copied into the connection log as the app version
            ' during login.
            Me.LblVersion.Text = System.Windows.Forms.Application.ProductVersion
        End Using
    End Sub

    ''' <summary>
    ''' Se inicializa el formulario
    ''' </summary>
    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Poner el foco en campo usuario
            UsernameTextBox.Focus()
            ' Any failure while encrypting the configuration shows the error and ends the
            ' application before the user can log in.
            AppModule.EncryptAppConfiguration(True)
        Catch ex As Exception
            MessageBox.Show("Error; " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Application.Exit()
        End Try
    End Sub
    ''' <summary>
    ''' Checks every field rather than stopping at the first, adding one line per problem so all
    ''' problems appear in one message. A username or password made only of spaces counts as empty.
    ''' Example: blank password and no owner selected gives two lines and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim valid As Boolean = True
        Dim message As String = ""

        Using resXSet As New ResXResourceSet(My.Resources.langFile)
            If UsernameTextBox.Text.Trim() = "" Then
                message = message & resXSet.GetString("LoginFrmUsernameAlert") & vbLf
                valid = False
            End If

            If PasswordTextBox.Text.Trim() = "" Then
                message = message & resXSet.GetString("LoginFrmPasswordAlert") & vbLf
                valid = False
            End If

            If CmbCities.SelectedValue Is Nothing Then
                message = message & resXSet.GetString("LoginFrmCityAlert") & vbLf
                valid = False
            End If

            If CmbPlants.SelectedValue Is Nothing Then
                message = message & resXSet.GetString("LoginFrmPlantAlert") & vbLf
                valid = False
            End If

            If CmbDepots.SelectedValue Is Nothing Then
                message = message & resXSet.GetString("LoginFrmDepotAlert") & vbLf
                valid = False
            End If

            If CmbOwners.SelectedValue Is Nothing Then
                message = message & resXSet.GetString("LoginFrmOwnerAlert") & vbLf
                valid = False
            End If


            If Not valid Then
                MessageBox.Show(message, resXSet.GetString("TibInboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End If
        End Using

        Return valid
    End Function

    Public Sub ActionForm()
        Dim valid As Boolean = False

        Dim owner As New FensaLia.TMT_OWNERS

        Dim password As String = ""
        Dim inUserName As String, outUserName As String

        Try

            ' Si los datos son validos
            valid = ValidateForm()
            ' Nothing below runs unless validation passed; the outer Catch also handles failures
            ' in copying the combo selections.
            If valid Then

                Me.Cursor = Cursors.WaitCursor

                inUserName = UsernameTextBox.Text.Trim
                outUserName = UsernameTextBox.Text.Trim()

                Dim city As New FensaLia.TMT_CITIES
                ' Each selected combo item is passed to ServiceMain.CopyObject together with a new
                ' instance, and the result is cast back. A result of another type throws here and
                ' reaches the outer Catch.
                city = DirectCast(ServiceMain.CopyObject(CmbCities.SelectedValue, city), FensaLia.TMT_CITIES)
                Dim plant As New FensaLia.TMT_PLANTS
                plant = DirectCast(ServiceMain.CopyObject(CmbPlants.SelectedValue, plant), FensaLia.TMT_PLANTS)

                Dim depot As New FensaLia.TMT_DEPOTS
                depot = DirectCast(ServiceMain.CopyObject(CmbDepots.SelectedValue, depot), FensaLia.TMT_DEPOTS)

                ' The log record is built before the login attempt so that the same record serves
                ' both the success path and the failure paths. It takes the untrimmed user name
                ' and the machine Id.
                Dim log As New TRP_CONNECTION_LOGS
                owner = DirectCast(ServiceMain.CopyObject(CmbOwners.SelectedValue, owner), FensaLia.TMT_OWNERS)
                log.LOG_USER_NAME = UsernameTextBox.Text
                log.LOG_TERMINAL_UID = Id
                log.LOG_OWNER_ID = owner.OWN_ID
                log.LOG_DEPOT_ID = depot.DPT_ID


                Try
                    Me.Cursor = Cursors.WaitCursor
                    BtnLogin.Enabled = False

                    ' Login happens in two stages. The security context receives the plain
                    ' password first, and only if it returns True is the log written with type "I"
                    ' and ServiceMain.Login called. If ctx.Login returns False without throwing,
                    ' nothing is shown or logged.
                    valid = ctx.Login(UsernameTextBox.Text, PasswordTextBox.Text, city, plant, depot, owner, Id)

                    If valid Then
                        log.LOG_LOG_TYPE = "I"
                        log.LOG_APP_VERSION = LblVersion.Text
                        ' registra la sesion explicita en la tabla sesiones
                        ServiceMain.TrpConnectionLogsCreate(log, ctx.UserName)
                        ' ServiceMain.Login receives the SHA1-encoded password together with the
                        ' fixed origin "UI".
                        password = Crypto.SHA1Encode(PasswordTextBox.Text)
                        valid = ServiceMain.Login(UsernameTextBox.Text, password, owner.OWN_ID, depot.DPT_ID, Id, "UI", log.LOG_APP_VERSION)
                        If valid Then
                            ' On full success the menu form is prepared and given this Id, and the
                            ' configuration is encrypted again. DialogResult is set to OK before
                            ' Close so that FormClosing does not end the process.
                            AppModule._MenuFrm.InitializeSecurityContext()
                            AppModule._MenuFrm.InitilizeControlPanel()
                            AppModule._MenuFrm.Id = Me.Id
                            AppModule.EncryptAppConfiguration(True)
                            Me.DialogResult = DialogResult.OK
                            Close()

                        End If
                    End If

                Catch ex As Exception
                    ' Exceptions whose message contains "SIG_00005:" offer a password change, and
                    ' valid is reused as that flag. A completed change clears the password for a
                    ' retry; a cancelled change writes a "U" log. Declining the question logs
                    ' nothing.
                    valid = ex.Message.Contains("SIG_00005:")
                    If valid Then
                        Dim response = MsgBox(ex.Message & vbCrLf & "¿Desea modificar la contraseña actual?", MsgBoxStyle.YesNo, "Modificar Contraseña")
                        If response = MsgBoxResult.Yes Then
                            Dim user As TSC_USERS
                            user = ServiceMain.GetUser(UsernameTextBox.Text)
                            Using changePasswordFrm As ChangePasswordFrm = New ChangePasswordFrm(user.USR_ID, UsernameTextBox.Text)
                                If changePasswordFrm.ShowDialog() = DialogResult.OK Then
                                    PasswordTextBox.Text = String.Empty
                                Else
                                    log.LOG_LOG_TYPE = "U"
                                    ' registra la sesion explicita en la tabla sesiones
                                    ServiceMain.TrpConnectionLogsCreate(log, UsernameTextBox.Text)
                                End If
                            End Using
                        End If
                    Else
                        ' Any other exception is shown and logged with type "U", under the
                        ' text-box user name rather than ctx.UserName.
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppUnauthorizedActionAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        log.LOG_LOG_TYPE = "U"
                        ' registra la sesion explicita en la tabla sesiones
                        ServiceMain.TrpConnectionLogsCreate(log, UsernameTextBox.Text)
                    End If
                Finally
                    ' Always restores the cursor and re-enables the button, whether login
                    ' succeeded, failed or threw.
                    Me.Cursor = Cursors.Default
                    BtnLogin.Enabled = True
                End Try

            End If

        Catch ex As Exception
            ' The outer handler restores only the cursor; the button was not yet disabled at this
            ' point.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error; " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        ' The button, and Enter in any field through ComboBox_KeyUp, share this single entry
        ' point.
        ActionForm()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        ' The dialog result is set to Cancel and the application is told to exit. FormClosing then
        ' sees a result other than OK and terminates the process.
        Me.DialogResult = DialogResult.Cancel
        ' Salir de la aplicación
        Application.Exit()
    End Sub

    Private Sub LoginForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close other than a completed login, including the window's close box, ends the
        ' process with exit code 0.
        If Me.DialogResult <> DialogResult.OK Then
            ' Cerrar la aplicación (Application.Exit, called in this modal dialog, raises FormClosing
            ' again and leaves the main window's loop running under Mono)
            Environment.Exit(0)
        End If
    End Sub

    ''' <summary>
    ''' Muestra de nuevo el formulario de acceso.
    ''' </summary>
    Public Sub ReInitialize()
        ' Clears the password on the form held in AppModule._LoginForm, which may be a different
        ' instance from Me.
        AppModule._LoginForm.PasswordTextBox.Text = ""
    End Sub

#Region "BackgroundWorker"
    ''' <summary>
    ''' Worker responsable de cargar los datos de los combos
    ''' </summary>
    ''' <remarks></remarks>
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartWorker()
        ' A call made while a load is still running is ignored, so only one load runs at a time.
        If Not Me.BackgroundWorker1.IsBusy Then
            Me.BackgroundWorker1.RunWorkerAsync()
        Else
            Return
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs off the UI thread, so it only assigns fields; the controls are bound later in
            ' RunWorkerCompleted. Rethrowing makes the exception arrive as e.Error.
            Id = Win32_Id.MachineId(False)
            ' Each collection is taken only if its key exists in AppModule._HashTables.
            If AppModule._HashTables.ContainsKey("lc") Then
                Cities = AppModule._HashTables("lc")
            End If
            If AppModule._HashTables.ContainsKey("hi") Then
                Plants = AppModule._HashTables("hi")
            End If
            If AppModule._HashTables.ContainsKey("ha") Then
                Depots = AppModule._HashTables("ha")
            End If
            If AppModule._HashTables.ContainsKey("hp") Then
                Owners = AppModule._HashTables("hp")
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' A load error is shown and the application exits, so no combo is ever bound.
            If e.Error IsNot Nothing Then
                MessageBox.Show("Error; " + e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Application.Exit()
                Return
            End If
            TxtId.Text = Id
            ' Binding only the city combo starts the cascade. SelectedIndex -1 leaves no city
            ' chosen, so the downstream combos stay empty until the user picks one. The empty
            ' Catch discards binding errors.
            CmbCities.DataSource = Cities
            CmbCities.DisplayMember = "CIT_NAME"
            CmbCities.SelectedIndex = -1
            UsernameTextBox.Focus()
        Catch
        End Try
    End Sub
#End Region

    Private Sub CmbCities_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCities.SelectedIndexChanged
        Try
            ' The three downstream combos are cleared first, and each reset raises its own
            ' SelectedIndexChanged, which clears further down the chain. A city id missing from
            ' Plants leaves the plant combo empty, and ValidateForm will then reject the form.
            CmbPlants.DataSource = Nothing
            CmbDepots.DataSource = Nothing
            CmbOwners.DataSource = Nothing

            If CmbCities.SelectedValue Is Nothing Then
                Exit Sub
            End If

            Dim city As TMT_CITIES = DirectCast(CmbCities.SelectedValue, TMT_CITIES)
            If Plants.ContainsKey(city.CIT_ID) Then
                ' Plant lists are cast to List(Of TMT_PLANTS); depot and owner lists below are
                ' bound without a cast.
                CmbPlants.DataSource = DirectCast(Plants.Item(city.CIT_ID), List(Of TMT_PLANTS))
                CmbPlants.DisplayMember = "PLT_NAME"
            End If
        Catch ex As Exception
            Debug.WriteLine("CmbCiudades_SelectedIndexChanged; " & ex.Message)
        End Try
    End Sub
    Private Sub CmbPlants_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPlants.SelectedIndexChanged
        Try
            ' Choosing a plant resets only the depot combo directly; that reset in turn clears the
            ' owner combo through CmbDepots_SelectedIndexChanged.
            CmbDepots.DataSource = Nothing

            If CmbPlants.SelectedValue Is Nothing Then
                Exit Sub
            End If

            Dim plant As TMT_PLANTS = DirectCast(CmbPlants.SelectedValue, TMT_PLANTS)
            If Depots.ContainsKey(plant.PLT_ID) Then
                CmbDepots.DataSource = Me.Depots.Item(plant.PLT_ID)
                CmbDepots.DisplayMember = "DPT_NAME"
            End If
        Catch ex As Exception
            Debug.WriteLine("CmbInstalaciones_SelectedIndexChanged; " & ex.Message)
        End Try
    End Sub

    Private Sub CmbDepots_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDepots.SelectedIndexChanged
        Try
            ' Owners for the selected depot are looked up by DPT_ID; a missing key leaves the
            ' owner combo empty.
            CmbOwners.DataSource = Nothing

            If CmbDepots.SelectedValue Is Nothing Then
                Exit Sub
            End If

            Dim depot As TMT_DEPOTS = DirectCast(CmbDepots.SelectedValue, TMT_DEPOTS)
            If Owners.ContainsKey(depot.DPT_ID) Then
                CmbOwners.DataSource = Owners.Item(depot.DPT_ID)
                CmbOwners.DisplayMember = "OWN_NAME"
            End If
        Catch ex As Exception
            Debug.WriteLine("CmbAlmacenes_SelectedIndexChanged; " & ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbCities.KeyUp, CmbPlants.KeyUp, CmbOwners.KeyUp, CmbDepots.KeyUp, UsernameTextBox.KeyUp, PasswordTextBox.KeyUp
        ' Enter in any combo or text box submits the form exactly as the login button does.
        If e.KeyValue = Keys.Enter Then
            ActionForm()
        End If
    End Sub
    Private Sub BuscarActualizacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuscarActualizacionesToolStripMenuItem.Click
        Try
            ServiceMain = New ServiceMain()
            ' The repository URL is fetched and stored in AppModule before the updater is
            ' launched.
            AppModule.CurrentRepositoyUrl = ServiceMain.GetCurrentRepositoyUrl()

            Dim p As ProcessStartInfo = New ProcessStartInfo(Application.StartupPath & "\AutoUpdate.exe")
            Dim roles = "user"

            ' Arguments are pipe-separated. Example: a ProductName of App and a URL of U give
            ' "App.exe|U|ServerManifest.xml|user".
            p.Arguments = Application.ProductName & ".exe|" & AppModule.CurrentRepositoyUrl & "|ServerManifest.xml|" & roles
            Process.Start(p)
            ' The process ends with exit code 1 right after launching the updater;
            ' Environment.Exit stops it at once.
            Environment.Exit(1)
        Catch ex As Exception
            MessageBox.Show(Util.GetResxMessage("UpdateFrmErrorInstallingUpdates") & vbLf & ex.Message, Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub ToolStripOptions_Click(sender As Object, e As EventArgs) Handles ToolStripOptions.Click
        Try
            Dim passwordDialogBox As New PasswordDialogBox()
            'Muestra el formulario para solicitar el password
            If passwordDialogBox.ShowDialog() = DialogResult.OK Then
                Dim optionFrm As New OptionsFrm(ctx)
                optionFrm.Show()
            End If
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub
End Class
