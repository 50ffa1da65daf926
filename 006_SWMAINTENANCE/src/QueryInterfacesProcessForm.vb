' Searches interface processing runs: the filter combos and text boxes feed one paged service
' query, and its DataTable fills a reusable grid control whose row buttons open log and field
' detail forms for the chosen row. The constructor binds the filter combos. Load then adds the
' grid columns and buttons. Both the search button and the grid's own data request go through
' LoadDatos. Picking an interface reloads the field combo so that a typed value can be matched
' against one of that interface's keys, and the security context passed in at construction
' supplies the owner and depot ids for every query.
Imports TorreVo

Public Class QueryInterfacesProcessForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Kept from the constructor; LoadDatos reads its owner and depot ids, and both detail forms
    ''' receive it.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext

    ''' <summary>
    ''' Created once in the constructor and used for the combo lists, the interface field keys and
    ''' the grid query.
    ''' </summary>
    Private service As IService
    Private o As VMT_INTERFACE_PROCESS_VO1


    ''' <summary>
    ''' InitializeComponent must run first because SetResources fills controls it creates, and
    ''' service must be assigned before SetResources because SetResources calls it to bind the
    ''' combos.
    ''' </summary>
    Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service()
        SetResources()
    End Sub

    ''' <summary>
    ''' The combos are already bound by the time Load runs, so only grid setup happens here; any
    ''' error is shown in a message box and the form stays open.
    ''' </summary>
    Private Sub QueryMenuItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtInterfacesProcessNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtInterfacesProcessNameFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        GrpSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblFileName.Text = Util.GetResxMessage("AppNameLbl")
        LblDateProcess.Text = Util.GetResxMessage("AppDateProcessLbl")
        LblInterfaces.Text = Util.GetResxMessage("AppInterfacesLbl")
        LblInterfacesPrcResult.Text = Util.GetResxMessage("AppInterfacesPrcResultsLbl")
        LblFields.Text = Util.GetResxMessage("AppInterfacesLblFields")

        ' A blank entry is placed first so that index 0 means no interface filter;
        ' CmbInterfaces_SelectedValueChanged depends on this position when it checks SelectedIndex
        ' > 0.
        Dim ListIntefaces As New List(Of VMT_INTERFACES_VO1)
        Dim Interfaces As New VMT_INTERFACES_VO1
        Interfaces.INT_NAME = " - "
        Interfaces.INT_NAME = Nothing
        ListIntefaces.Add(Interfaces)
        ListIntefaces.AddRange(service.TmtInterfacesProcessGetListTmtInterface())
        CmbInterfaces.DataSource = ListIntefaces
        CmbInterfaces.DisplayMember = "INT_NAME"
        CmbInterfaces.ValueMember = "INT_ID"
        CmbInterfaces.SelectedIndex = 0

        ' The same blank-first pattern is used for processing results, so index 0 leaves that
        ' filter unselected.
        Dim ListICmbInterfacesPrcResult As New List(Of VMT_INTERFACE_PRC_RESULTS_VO1)
        Dim DTOCmbInterfacesPrcResult As New VMT_INTERFACE_PRC_RESULTS_VO1
        DTOCmbInterfacesPrcResult.INPR_NAME = " - "
        DTOCmbInterfacesPrcResult.INPR_NAME = Nothing
        ListICmbInterfacesPrcResult.Add(DTOCmbInterfacesPrcResult)
        ListICmbInterfacesPrcResult.AddRange(service.TmtInterfacesProcessGetListTmtInterfacePrcResults())
        CmbInterfacesPrcResult.DataSource = ListICmbInterfacesPrcResult
        CmbInterfacesPrcResult.DisplayMember = "INPR_NAME"
        CmbInterfacesPrcResult.ValueMember = "INPR_ID"
        CmbInterfacesPrcResult.SelectedIndex = 0

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' The search button passes True as Initialize, which goes to the grid's paging start;
            ' the grid's own data request passes False instead.
            LoadDatos(True)
        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The three-argument call registers btnVisualizar with an image, and the four-argument calls
    ''' add Logs and Campos under that same name; their names are the values CCLClickBotones
    ''' switches on.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "Ver", My.Resources.TlsNew_Image)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerLogs", "Logs", Nothing)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerCampos", "Campos", Nothing)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each call binds a data column by name, so the name has to match a column of the DataTable
    ''' that LoadDatos gets from the service. INP_ID is the only Long column and the only one sorted
    ''' descending, and INT_NAME is the widest column at 130.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("INP_ID", Util.GetResxMessage("AppCodeLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Descendente, True, False, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INT_NAME", Util.GetResxMessage("AppIntNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, False, 130,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INP_INPUT_FILE", Util.GetResxMessage("AppFileNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INP_DATE_START", Util.GetResxMessage("AppDateFromLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INP_DATE_END", Util.GetResxMessage("AppDateToLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INPS_NAME", Util.GetResxMessage("AppStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INPR_NAME", Util.GetResxMessage("AppInterfacesPrcResultsLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("INP_MOVEMENT_TYPE", Util.GetResxMessage("AppMovementTypeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Normal, True, True, True,
                                                    TorreVo.Controls.TipoOrden.Ascendente, True, True, 100,
                                                    TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one query from every filter plus the grid's ordering and paging values, then hands
    ''' both the result and Rows to the grid.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' The search button is disabled and the wait cursor is shown for the duration of the
            ' call; Finally restores both even when the query throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            Dim INP_DATE_START As Date
            ' Rows starts at 0 and is passed to the service before the grid receives it, so the
            ' grid gets whatever count is left in it after the service call.
            Dim Rows As Long = 0
            Dim datos As DataTable

            '---------------------------------------------
            INP_DATE_START = CDate(Util.CTypeDateString(TxtDateProcess.Text, Nothing))

            ' Owner and depot come from ctx, not from the screen. Both combos' selected values are
            ' converted with CLng, and the chosen field key together with the trimmed TxtField
            ' text forms the field filter.
            datos = service.GetInterfaceProcessVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Rows, CLng(CmbInterfaces.SelectedValue), TxtFileName.Text, INP_DATE_START, 0L,
                                                   CLng(CmbInterfacesPrcResult.SelectedValue), CStr(CmbFields.SelectedValue), TxtField.Text.Trim,
                                                   CCLDatagridControl1.CCLOrdenamiento(""), CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros)
            CCLDatagridControl1.DataSource(datos, Rows)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    ''' <summary>
    ''' NombreBoton carries the names registered in LoadBotonesPersonalizados; only the two child
    ''' buttons open anything, and a click with no current Row does nothing.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(ByVal NombreBoton As String, Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccioandos As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Dim FormularioActual As String

            If NombreBoton <> "btnVisualizar" Then
                FormularioActual = ""
            End If

            If Not Row Is Nothing Then
                Select Case NombreBoton
                    Case "btnVerLogs"
                        ' The logs form receives the same context and the clicked row, and it
                        ' shares this form's MDI parent so it opens as a sibling window rather
                        ' than a child of this form.
                        Dim QueryInterfaceLogsForm As New QueryInterfaceLogsForm(ctx, Row)
                        QueryInterfaceLogsForm.MdiParent = Me.MdiParent
                        QueryInterfaceLogsForm.Show()

                    Case "btnVerCampos"
                        ' The fields form is opened the same way as the logs form, with the
                        ' context, the row and the shared MDI parent.
                        Dim QueryInterfaceFieldsForm As New QueryInterfaceFieldsForm(ctx, Row)
                        QueryInterfaceFieldsForm.MdiParent = Me.MdiParent
                        QueryInterfaceFieldsForm.Show()
                End Select
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this when it needs data again, for example to change pages; LoadDatos is
    ''' called with False so the paging start is not reinitialised as it is for a new search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CmbInterfaces_DropDown(sender As Object, e As EventArgs) Handles CmbInterfaces.DropDown


    End Sub

    ''' <summary>
    ''' Index 0 is the blank entry added in SetResources, so only a real interface loads field keys;
    ''' choosing the blank entry again switches field filtering off.
    ''' </summary>
    Private Sub CmbInterfaces_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbInterfaces.SelectedValueChanged
        Try
            If CmbInterfaces.SelectedIndex > 0 Then


                ' Field keys are fetched for the selected interface's INT_ID. INPF_KEY serves as
                ' both the display text and the value, so LoadDatos receives the key text itself.
                CmbFields.DataSource = service.GetInterfacesFields(CInt(CType(CmbInterfaces.SelectedItem, VMT_INTERFACES_VO1).INT_ID))
                CmbFields.DisplayMember = "INPF_KEY"
                CmbFields.ValueMember = "INPF_KEY"


                ' After binding, an index above -1 means at least one key came back; with no keys,
                ' the field combo and its text box are locked.
                If CmbFields.SelectedIndex > -1 Then
                    CmbFields.SelectedIndex = 0
                    TxtField.ReadOnly = False
                    CmbFields.Enabled = True
                Else
                    TxtField.ReadOnly = True
                    CmbFields.Enabled = False
                End If

            Else
                ' The reset runs only while the field combo is enabled, so returning to the blank
                ' interface clears any previously chosen key and makes the field text read-only.
                If CmbFields.Enabled = True Then
                    CmbFields.SelectedIndex = -1
                    CmbFields.Enabled = False
                    TxtField.ReadOnly = True
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
