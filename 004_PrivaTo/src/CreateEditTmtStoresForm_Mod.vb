' Drives a modal WinForms dialog that creates or edits one store. The constructor fills the view
' object o from a grid row when editing. Load then starts a BackgroundWorker that reserves a new
' store id and reads the countries, and the worker's completion handler binds the country and
' strategy combos and, when editing, restores the saved country, department and city. The country,
' department and city combos cascade through SelectedValueChanged handlers gated by the FlatLoad
' and FlatCountry flags. Saving validates the inputs, copies them into the TMT_STORES entity and
' mirrors them into o, which the ShowDialog overload returns; the entity is written through the
' DAOs only when the store is not being created for a new customer.
Option Explicit On

Imports FensaLia
Imports System.ComponentModel

Imports TorreVo.CCLUtilidades

Public Class CreateEditTmtStoresForm_Mod

    Dim ctx As SecurityContext

    ''' <summary>
    ''' Grid row with the store's current values; it is read only in the constructor and only when
    ''' editing, so it may be Nothing in create mode.
    ''' </summary>
    Dim _Row As DataRow = Nothing

    ''' <summary>
    ''' Shared unit of work: both DAOs are built on it, and Save commits their pending create or
    ''' update through Context.SaveChanges.
    ''' </summary>
    Private Context As ContextMaintenance
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Action As Util.ActionForm
    Private TmtCountriesDao As TmtCountriesDao

    ''' <summary>
    ''' Entity that Save fills from the controls and passes to TmtStoresDao; the background worker
    ''' sets its STR_ID before the user can save.
    ''' </summary>
    Private oStore As TMT_STORES

    ''' <summary>
    ''' View object returned by ShowDialog: filled from the row when editing, given the reserved id
    ''' when creating, and overwritten from oStore on save.
    ''' </summary>
    Private o As VMT_STORES_VO1

    'Variable que guarda el Id del cliente que viene en modo de edición o creación para tiendas
    Private CustomerId As Long

    ''' <summary>
    ''' Stays False until the worker's completion handler finishes binding, so during loading the
    ''' country handler clears the dependent lists instead of querying departments.
    ''' </summary>
    Private FlatLoad As Boolean

    ''' <summary>
    ''' Lets the department handler load cities; it is False whenever the country has no usable
    ''' selection and becomes True once a country's departments are bound.
    ''' </summary>
    Private FlatCountry As Boolean

    Dim StateCity As String = Nothing       'Estado inicial de la ciudad

    ''' <summary>
    ''' When True, the store belongs to a customer that is still being created: the customer picker
    ''' is hidden, CustomerId is used as the customer, and Save writes nothing to the database.
    ''' </summary>
    Private CustomerNew As Boolean
    Private TmtStoresDao As TmtStoresDao
    ''' <summary>
    ''' Customer whose CST_ID becomes the store's STR_CUSTOMER_ID on save; in plain create mode it
    ''' stays Nothing until one is picked with BtnCustomers.
    ''' </summary>
    Private oCustomer As VMT_CUSTOMERS_VO1

    ''' <summary>
    ''' Only prepares state; the combos are bound later by the worker's completion handler. Row must
    ''' be supplied when Action is EDITAR, because the edit branch reads it without a null check.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal Action As Util.ActionForm, Optional _CustomerId As Long = 0, Optional ByVal Row As DataRow = Nothing, Optional CustomerNew As Boolean = False)

        ' common InitializeComponent needed to load resources with a specific language before load form
        InitializeComponent()

        ctx = _ctx
        _Row = Row


        'Diferencia entre agregar  ,editar o eliminar
        Me.Action = Action
        'Carga de los resources para las etiquetas
        SetResources()

        ' Created before the DAOs because both take it in their constructors.
        Context = New ContextMaintenance

        'Clases de acceso a datos.
        TmtCountriesDao = New TmtCountriesDao(Context)
        TmtStoresDao = New TmtStoresDao(Context)

        oStore = New TMT_STORES

        'Id del cliente que genera los datos para el formulario
        CustomerId = _CustomerId
        Me.CustomerNew = CustomerNew

        ' In create mode o starts empty and gets its id from the worker; an action other than
        ' CREAR or EDITAR leaves o as Nothing.
        Select Case Action
            Case Util.ActionForm.CREAR
                o = New VMT_STORES_VO1
                StateCity = "I"
            Case Util.ActionForm.EDITAR
                o = New VMT_STORES_VO1
                With o
                    ' Required columns must hold a value. The optional strategy, phone2, code2
                    ' and email columns may be empty and are then left as Nothing.
                    .STR_ID = CType(_Row.Item("STR_ID"), Long)
                    .STR_NAME = CType(_Row.Item("STR_NAME"), String)
                    .STR_CODE = CType(_Row.Item("STR_CODE"), String)
                    .STR_CODE2 = If(_Row.IsNull("STR_CODE2"), Nothing, CType(_Row.Item("STR_CODE2"), String))
                    .STR_ADDRESS = CType(_Row.Item("STR_ADDRESS"), String)
                    .STR_CITY_ID = CType(_Row.Item("STR_CITY_ID"), Long)
                    .STR_CONTACT = CType(_Row.Item("STR_CONTACT"), String)
                    .STR_CUSTOMER_ID = CType(_Row.Item("STR_CUSTOMER_ID"), Long)
                    .STR_EAN13 = CType(_Row.Item("STR_EAN13"), String)
                    .STR_EMAIL = If(_Row.IsNull("STR_EMAIL"), Nothing, CType(_Row.Item("STR_EMAIL"), String))
                    .STR_PHONE1 = CType(_Row.Item("STR_PHONE1"), String)
                    .STR_PHONE2 = If(_Row.IsNull("STR_PHONE2"), Nothing, CType(_Row.Item("STR_PHONE2"), String))
                    ' A null strategy leaves STR_STRATEGY_ID at its default, unlike the optional
                    ' fields around it, which are set to Nothing explicitly.
                    If Not _Row.IsNull("STR_STRATEGY_ID") Then .STR_STRATEGY_ID = CType(_Row.Item("STR_STRATEGY_ID"), Decimal)
                    .CIT_NAME = CType(_Row.Item("CIT_NAME"), String)
                    .CST_NAME = CType(_Row.Item("CST_NAME"), String)
                    .CST_OWNER_ID = CType(_Row.Item("CST_OWNER_ID"), Long?)
                    .STRATEGIES_ID = If(_Row.IsNull("STRATEGIES_ID"), Nothing, CType(_Row.Item("STRATEGIES_ID"), Long?))
                    .STRATEGIES_NAME = If(_Row.IsNull("STRATEGIES_NAME"), Nothing, CType(_Row.Item("STRATEGIES_NAME"), String))
                End With
                StateCity = Nothing

        End Select

    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Private Countries As List(Of TMT_COUNTRIES_VL)


    ''' <summary>
    ''' Ignores the call while a previous run is still busy, since RunWorkerAsync throws
    ''' InvalidOperationException on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()

        If (BackgroundWorker1.IsBusy) Then
            Exit Sub
        End If

        BackgroundWorker1.RunWorkerAsync()

    End Sub


    ''' <summary>
    ''' Runs off the UI thread, so it touches only the DAO, the service and plain fields; any
    ''' exception is rethrown and reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            If Action = Util.ActionForm.CREAR Then
                ' A new store gets its id up front, so oStore and o share the same id before the
                ' user enters anything.
                oStore.STR_ID = TmtStoresDao.GetUID
                o.STR_ID = oStore.STR_ID
            ElseIf Action = Util.ActionForm.EDITAR Then
                oStore.STR_ID = o.STR_ID
            End If


            Countries = ServiceMaintenance.TmtCountriesGetCList(Nothing)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread after DoWork. FlatLoad is still False for the whole handler, so
    ''' the bindings below trigger the country handler's clearing branch instead of its department
    ''' lookup.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Cursor = Cursors.WaitCursor

            If e.Error IsNot Nothing Then
                ShowError(e.Error)
                ' Exit Sub still passes through Finally, which turns on the cascade and restores
                ' the cursor.
                Exit Sub
            End If

            'Se carga el combo de país
            CmbCountry.DataSource = Countries.ToArray()
            CmbCountry.DisplayMember = "COU_NAME"
            CmbCountry.ValueMember = "COU_ID"
            ' Assumes at least one country is returned; SelectedIndex 0 on an empty list throws
            ' ArgumentOutOfRangeException. The same holds for the strategies below.
            CmbCountry.SelectedIndex = 0

            ' Strategies are limited to the owner and depot of the current security context.
            CmbStrategies.DataSource = TmtCountriesDao.StrategiesGetCmbList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            CmbStrategies.DisplayMember = "STR_NAME"
            CmbStrategies.ValueMember = "STR_ID"
            CmbStrategies.SelectedIndex = 0

            'Cargar los datos para el formulario
            If Action = Util.ActionForm.EDITAR Then
                LoadData()

            End If

        Catch ex As Exception
            Throw
        Finally

            CmbCountry.Focus()
            FlatLoad = True
            Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the location chain by hand because the cascade is off during loading. Selecting the
    ''' country clears department and city, and binding the departments while FlatCountry is False
    ''' clears the city again, so each list is bound and selected explicitly in country, department,
    ''' city order.
    ''' </summary>
    Private Sub LoadData()

        ' Resolves the store's city into its department and country ids.
        Dim oCitDepCou As TMT_CIT_DEP_COU = ServiceMaintenance.TmtCitiesGetCitDeoCou(o.STR_CITY_ID)

        CmbCountry.SelectedValue = oCitDepCou.COU_ID

        CmbDepartment.DataSource = ServiceMaintenance.TmtDepartmentsGetByCountry(oCitDepCou.COU_ID, Util.StateMaintenance.I.ToString)
        CmbDepartment.DisplayMember = "DEP_NAME"
        CmbDepartment.ValueMember = "DEP_ID"
        CmbDepartment.SelectedValue = oCitDepCou.DEP_ID

        CmbCity.DataSource = ServiceMaintenance.TmtCitiesGetCList(oCitDepCou.DEP_ID, Util.StateMaintenance.I.ToString)
        CmbCity.DisplayMember = "CIT_NAME"
        CmbCity.ValueMember = "CIT_ID"
        CmbCity.SelectedValue = o.STR_CITY_ID

        TxtName.Text = o.STR_NAME
        TxtContact.Text = o.STR_CONTACT
        TxtAddress.Text = o.STR_ADDRESS
        TxtPhone1.Text = o.STR_PHONE1
        TxtPhone2.Text = o.STR_PHONE2
        TxtEmail.Text = o.STR_EMAIL
        TxtCode.Text = o.STR_CODE
        TxtCode2.Text = o.STR_CODE2
        TxtEan13.Text = o.STR_EAN13
        ' Selects by STRATEGIES_ID, which is Nothing when the row had no strategy.
        CmbStrategies.SelectedValue = o.STRATEGIES_ID


        ' Set last, so later user changes to the department reload the cities.
        FlatCountry = True

    End Sub

    ''' <summary>
    ''' Runs from the constructor, so the labels are localized before the form is shown; the window
    ''' title is set in LoadValuesForms because it depends on the action.
    ''' </summary>
    Private Sub SetResources()

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Name = rs.GetString("TmtStoresPathMenuLbl")
            BtnSave.Text = rs.GetString("AppSaveBtn")
            BtnClose.Text = rs.GetString("AppCloseBtn")
            GrpLocation.Text = rs.GetString("TmtStoresGrpLocationLbl")


            LblCountry.Text = rs.GetString("TmtCountryNameLbl")
            LblDepartment.Text = rs.GetString("TmtDepartmentNameLbl")
            LblCity.Text = rs.GetString("TmtCityNameLbl")
            GrpData.Text = rs.GetString("TmtStoresGrpDataLbl")
            LblCustomer.Text = rs.GetString("TmtCustomersNameLbl")
            LblName.Text = rs.GetString("TmtStoresNameLbl")
            LblContact.Text = rs.GetString("TmtStoresContactLbl")
            LblAddress.Text = rs.GetString("TmtStoresAddressLbl")
            LblPhone1.Text = rs.GetString("TmtStoresPhone1Lbl")
            LblPhone2.Text = rs.GetString("TmtStoresPhone2Lbl")
            LblEmail.Text = rs.GetString("TmtStoresEmailLbl")
            LblEan13.Text = rs.GetString("TmtStoresEan13Lbl")
            LblCode.Text = rs.GetString("TmtStoresCodeLbl")
            LblCode2.Text = rs.GetString("TmtStoresCode2Lbl")
            LblPathMenu.Text = rs.GetString("TmtStoresPathMenuLbl")
        End Using

    End Sub

    ''' <summary>
    ''' Sets up the customer section and the action-specific title; Load calls it right after
    ''' starting the worker.
    ''' </summary>
    Private Sub LoadValuesForms()

        Try
            'Verificando si esta creando las tiendas desde un cliente
            If CustomerNew Then
                ' A customer still being created has no name to show, so the label, value and
                ' panel are hidden and oCustomer carries only the id passed in.
                LblCustomer.Visible = False
                LblCustomerValue.Visible = False
                Panel5.Visible = False
                oCustomer = New VMT_CUSTOMERS_VO1
                oCustomer.CST_ID = CustomerId
            ElseIf Not CustomerNew AndAlso Action = Util.ActionForm.EDITAR Then
                ' Edit mode fetches the full customer so that its name fills the label
                ' ValidateForm checks.
                oCustomer = ServiceMaintenance.VmtCustomersVo1GetById(o.STR_CUSTOMER_ID)
                LblCustomerValue.Text = oCustomer.CST_NAME
            End If

            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rs.GetString("TmtStoresTitleCreateLbl")
                        LblTitle.Text = rs.GetString("TmtStoresTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = rs.GetString("TmtStoresTitleEditLbl")
                        LblTitle.Text = rs.GetString("TmtStoresTitleEditLbl")
                    ' ELIMINAR leaves the title unchanged.
                    Case Util.ActionForm.ELIMINAR

                End Select

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Level 1 empties department and city, level 2 empties only city, and other levels do nothing.
    ''' DataSource is cleared first because a ComboBox refuses Items.Clear while it is data-bound.
    ''' </summary>
    Private Sub CleanList(ByVal Level As Long)

        Select Case Level
            Case 1
                CmbDepartment.DataSource = Nothing
                CmbDepartment.Items.Clear()
                CmbDepartment.Text = ""
                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""
            Case 2
                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""


        End Select

    End Sub

    Private Sub CmbCountry_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbCountry.SelectedValueChanged

        ' Before the load finishes, or on a value of "0", both dependent lists are cleared and the
        ' department handler is blocked.
        If FlatLoad AndAlso CmbCountry.SelectedValue <> "0" Then
            CmbDepartment.DataSource = ServiceMaintenance.TmtDepartmentsGetByCountry(CType(CmbCountry.SelectedValue, Long), Util.StateMaintenance.I.ToString)
            CmbDepartment.DisplayMember = "DEP_NAME"
            CmbDepartment.ValueMember = "DEP_ID"
            CmbDepartment.SelectedIndex = 0
            FlatCountry = True
            ' Runs after the departments are bound, so the city list ends up empty even if that
            ' binding already loaded cities; cities appear on the next department change.
            CleanList(2)
        Else
            FlatCountry = False
            CleanList(1)
        End If

    End Sub


    Private Sub CmbDepartment_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDepartment.SelectedValueChanged

        ' Loads cities only when FlatCountry allows it and the department value is not "0";
        ' otherwise it empties the city list.
        If FlatCountry AndAlso CmbDepartment.SelectedValue <> "0" Then

            CmbCity.DataSource = ServiceMaintenance.TmtCitiesGetCList(CType(CmbDepartment.SelectedValue, Long), Util.StateMaintenance.I.ToString)
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
            CmbCity.SelectedIndex = 0

        Else
            CleanList(2)
        End If

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Collects every failed check into one message, one line each, and shows it in a single box.
    ''' For example, a blank name plus a malformed e-mail gives two lines and returns False. Phones
    ''' and e-mail are format-checked only when they are not blank.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim Retval As Boolean = True
        Dim Msg As String = ""

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

            If CmbCountry.SelectedValue Is Nothing Then
                Msg += rs.GetString("TmtStoresCountryAlert") + vbLf
                Retval = False
            End If
            If CmbDepartment.SelectedValue Is Nothing Then
                Msg += rs.GetString("TmtStoresDepartmentAlert") + vbLf
                Retval = False
            End If

            If CmbCity.SelectedValue Is Nothing Then
                Msg += rs.GetString("TmtStoresCityAlert") + vbLf
                Retval = False
            End If

            ' A picked customer is detected by the label text, not by oCustomer; the check is
            ' skipped for a customer still being created.
            If Not CustomerNew AndAlso LblCustomerValue.Text.Trim() = "" Then
                Msg += rs.GetString("TmtStoresCustomerAlert") + vbLf
                Retval = False
            End If

            If TxtName.Text.Trim = "" Then
                Msg += rs.GetString("TmtStoresNameAlert") + vbLf
                Retval = False
            End If

            If TxtCode.Text.Trim = "" Then
                Msg += rs.GetString("TmtStoresCodeAlert") + vbLf
                Retval = False
            End If

            If TxtPhone1.Text.Trim <> "" Then
                If Not Util.ValidatePhone(TxtPhone1.Text) Then
                    Msg += rs.GetString("TmtProvidersPhone1NotValidAlert") + vbLf
                    Retval = False
                End If
            End If

            If TxtPhone2.Text.Trim <> "" Then

                If Not Util.ValidatePhone(TxtPhone2.Text) Then
                    Msg += rs.GetString("TmtProvidersPhone2NotValidAlert") + vbLf
                    Retval = False
                End If
            End If

            If TxtEmail.Text.Trim <> "" Then
                If Not Util.ValidateEmail(TxtEmail.Text) Then
                    Msg += rs.GetString("TmtStoresEmailNotValidAlert") + vbLf
                    Retval = False
                End If
            End If

            'User error messages.
            If Not Retval Then
                MessageBox.Show(Msg, rs.GetString("TmtStoresMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If


        End Using

        Return Retval

    End Function
    ''' <summary>
    ''' Copies the inputs into oStore, upper-casing name, contact and address, then mirrors oStore
    ''' into o with the city's display text. Exceptions are rethrown, so BtnSave_Click skips the
    ''' success message and DialogResult.OK when saving fails.
    ''' </summary>
    Private Sub Save()

        Try
            oStore.STR_CUSTOMER_ID = oCustomer.CST_ID
            oStore.STR_CITY_ID = CType(CmbCity.SelectedValue, Long)
            oStore.STR_NAME = TxtName.Text.ToUpper
            oStore.STR_CONTACT = TxtContact.Text.ToUpper
            oStore.STR_ADDRESS = TxtAddress.Text.ToUpper
            oStore.STR_PHONE1 = TxtPhone1.Text
            oStore.STR_PHONE2 = TxtPhone2.Text
            oStore.STR_EMAIL = TxtEmail.Text
            oStore.STR_EAN13 = TxtEan13.Text
            oStore.STR_CODE = TxtCode.Text
            oStore.STR_CODE2 = TxtCode2.Text
            ' No selected strategy stores a null STR_STRATEGY_ID instead of attempting the cast.
            If CmbStrategies.SelectedValue = Nothing Then
                oStore.STR_STRATEGY_ID = Nothing
            Else
                oStore.STR_STRATEGY_ID = CType(CmbStrategies.SelectedValue, Decimal)
            End If

            'COMPONENTES VISTA 
            o.STR_ID = oStore.STR_ID
            o.STR_CUSTOMER_ID = oStore.STR_CUSTOMER_ID
            o.STR_CITY_ID = oStore.STR_CITY_ID
            o.STR_NAME = oStore.STR_NAME
            o.STR_CONTACT = oStore.STR_CONTACT
            o.STR_ADDRESS = oStore.STR_ADDRESS
            o.STR_PHONE1 = oStore.STR_PHONE1
            o.STR_PHONE2 = oStore.STR_PHONE2
            o.STR_EMAIL = oStore.STR_EMAIL
            o.STR_EAN13 = oStore.STR_EAN13
            o.STR_CODE = oStore.STR_CODE
            o.STR_CODE2 = oStore.STR_CODE2
            o.CIT_NAME = CmbCity.Text
            o.STR_STRATEGY_ID = oStore.STR_STRATEGY_ID


            ' For a customer still being created nothing is persisted; only o is filled, for the
            ' caller to collect through ShowDialog.
            If Not CustomerNew Then
                Select Case Action
                    Case Util.ActionForm.CREAR
                        TmtStoresDao.Create(oStore, ctx.UserName)
                    Case Util.ActionForm.EDITAR
                        TmtStoresDao.Update(oStore, ctx.UserName)
                End Select
                'Grabar los cambios
                Context.SaveChanges()
            End If


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Validates, asks for confirmation with create or edit wording, saves, reports the outcome and
    ''' closes with DialogResult.OK; answering No leaves the form open with nothing saved.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

                ' IIf evaluates both GetString calls; only the text chosen by the action is used.
                Dim Question As String = CStr(IIf((Action = Util.ActionForm.CREAR), rs.GetString("TmtStoresMsgBoxConfirm1Alert"), rs.GetString("TmtStoresMsgBoxConfirm2Alert")))

                If MessageBox.Show(Question, rs.GetString("TmtStoresMsgBoxConfirmAlert"),
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                  MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    Save()

                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(rs.GetString("TmtStoresCreatedAlert"), rs.GetString("TmtStoresMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(rs.GetString("TmtStoresEditedAlert"), rs.GetString("TmtStoresMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    End Select

                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                End If

            End Using

        End If

    End Sub


    ''' <summary>
    ''' StartWorker1 returns immediately, and the completion handler cannot run until this UI-thread
    ''' handler returns. So FlatLoad = False is in place before the combos are bound, and the
    ''' completion handler later sets it True.
    ''' </summary>
    Private Sub CreateEditTmtStoresForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            Cursor = Cursors.WaitCursor

            StartWorker1()

            LoadValuesForms()

            FlatLoad = False
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the parameterless ShowDialog to return o whatever the dialog result, so callers
    ''' check DialogResult to tell a save from a close; in create mode o may hold the reserved id
    ''' even when nothing was saved.
    ''' </summary>
    Overloads Function ShowDialog() As VMT_STORES_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    ''' <summary>
    ''' Clears the chosen customer and brings back the search button; the empty label makes
    ''' ValidateForm require a customer again.
    ''' </summary>
    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        ShowCharBtns(1)
    End Sub

    Private Sub BtnCustomers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCustomers.Click

        Try
            Using Dialog As New TmtCustomersFindForm(ctx)

                ' oCustomer takes whatever the finder returns, including Nothing when the user
                ' cancels.
                oCustomer = Dialog.ShowDialog

                ' Only an OK result with a customer fills the label and swaps in the clear button.
                If oCustomer IsNot Nothing AndAlso Dialog.DialogResult = Windows.Forms.DialogResult.OK Then
                    LblCustomerValue.Text = oCustomer.CST_NAME
                    ShowCharBtns(2)
                Else
                    ShowCharBtns(1)
                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mode 1 shows only the search button and mode 2 only the clear button; any other value hides
    ''' both.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal Action As Long)

        Try
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False

            Select Case Action
                Case 1
                    BtnCustomers.Visible = True
                Case 2
                    BtnCustomersSupr.Visible = True     'Botón para borrar la información agregada al label
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
