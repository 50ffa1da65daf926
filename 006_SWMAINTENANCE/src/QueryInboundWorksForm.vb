Imports SW_MAINTENANCE.Util
Imports PrivaTo.DigitalBridge.DTO
Imports FensaLia
Imports PrivaTo.DigitalBridge.BOSW
Imports PrivaTo.DigitalBridge.WCFHelper

''' <summary>
''' Lists inbound work types for the owner and depot in the security context, paging and sorting
''' through the grid control.
''' </summary>
Public Class QueryInboundWorksForm
    Implements TorreVo.CCLIDatagridControl
    Dim ctx As SecurityContext
    Dim service As IService
    Dim chkChange As Boolean
    Dim cmbChange As Boolean
    Dim cmbEstadoC As Boolean
    Dim o As TMT_INBOUND_WORKS

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '********************** CONSTRUCTOR *************************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Constructor en el que cargo el contexto de la aplicacion
    Sub New(ByRef ctx As SecurityContext)

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Me inicializo con la ventana maximizada
        Me.WindowState = FormWindowState.Maximized

        'Cargo el security context y el servicio
        Me.ctx = ctx
        service = New Service()
        ' Runs after InitializeComponent so the localized texts replace the designer placeholders
        ' such as "Title" and "SEARCH".
        SetResources()

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '********************* EVENTOS DE LA CLASE ******************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Evento de carga del formulario
    Private Sub QueryInboundWorksForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns are configured here, before any data is loaded, so the first query has columns
        ' to fill.
        Try
            'Configuro todos las columnas con las caracteristicas que necesito en el grid
            LoadColumnas()

            'Añado los diferentes tipos que debe poseer la columna DetalleColumna
            LoadDetalleColumnasTipoComboBox()

            'Añado los botones personalizados
            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '********************* OTROS METODOS ************************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Metodo para establecer el texto desplegado en el formulario segun el idioma
    Private Sub SetResources()
        ' The same resource key is used for the window caption and the title label.
        Me.Text = Util.GetResxMessage("AppTmtInboundWorksTitleFrm")
        LblTitle.Text = Util.GetResxMessage("AppTmtInboundWorksTitleFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        GrpSearch.Text = Util.GetResxMessage("AppSearchGrp")
    End Sub

    '***************************************************************************************
    '*************  Funciones Implementadas
    '***************************************************************************************

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    'Carga el datagrid las columnas
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            'Columnas
            CCLDatagridControl1.AgregarColumnas("IWK_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLAscendente) '0
            ' The skipped arguments keep the control's defaults; only the last two values are set
            ' here, with 220 as the width.
            CCLDatagridControl1.AgregarColumnas("IWK_NAME", Util.GetResxMessage("AppNameLbl"),,,,,,,,, False, 220)    '1
            CCLDatagridControl1.AgregarColumnas("IWK_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"),,,,,,,,, False, 200) '2
            CCLDatagridControl1.AgregarColumnas("IWK_ENABLED", Util.GetResxMessage("AppEnableLbl")) '3

            'ID's Ocultos 
            CCLDatagridControl1.AgregarColumnas("IWK_ID", "IWK_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False) '4
            CCLDatagridControl1.AgregarColumnas("IWK_OWNER_ID", "IWK_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False) '5
            CCLDatagridControl1.AgregarColumnas("IWK_DEPOT_ID", "IWK_DEPOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False) '6

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    'Carga el datagrid con los datos de la consulta 
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            ' Both the page query and the count use the same owner, depot, name and description
            ' filters. Only the page query takes the start row, page size and sort, so the count
            ' covers every matching row. Initialize is True only from the search button and Enter;
            ' refreshes after grid requests, deletes and closing the detail form pass False.
            CCLDatagridControl1.DataSource(Of TMT_INBOUND_WORKS)(service.TmtInboundWorksGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, TxtDescription.Text, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento()), service.TmtInboundWorksGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, TxtDescription.Text))

        Catch ex As Exception
            ' Failures are shown here and not rethrown, so the callers' own Catch blocks do not
            ' see service errors.
            MessageBox.Show(ex.Message)
        Finally
            ' These run in Finally so the cursor and the button are restored even when the service
            ' call fails.
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '***************** DATAGRIDS EVENTOS CCL ********************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Evento que se dispara cuando le doy agregar en el grid
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim frmReferenciaDetail As CreateEditInboundWorksForm = New CreateEditInboundWorksForm(ctx, ActionForm.CREATE, Nothing)
            frmReferenciaDetail.MdiParent = Me.MdiParent
            ' The detail form is modeless, so this grid reloads when it closes rather than after a
            ' ShowDialog call returns.
            AddHandler frmReferenciaDetail.FormClosing, AddressOf Form2_FormClosing
            frmReferenciaDetail.Show()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    'Evento que se dispara cuando le doy editar en la fila del grid
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim frmReferenciaDetail As CreateEditInboundWorksForm = New CreateEditInboundWorksForm(ctx, ActionForm.EDIT, Row)
            frmReferenciaDetail.MdiParent = Me.MdiParent
            AddHandler frmReferenciaDetail.FormClosing, AddressOf Form2_FormClosing
            frmReferenciaDetail.Show()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    'Evento que se dispara cuando le doy eliminar en la fila del grid
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            If (MessageBox.Show(Util.GetResxMessage("TmtInboundWorksDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                ' The row is removed only after the user answers Yes; Button1 makes Yes the
                ' default.
                service.TmtInboundWorksDelete(CInt(Row.Item("IWK_ID")), ctx.UserName)
                ' The reload happens before the success message, so the grid already omits the
                ' deleted row when the message appears.
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtInboundWorksDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    'Evento que detecta cuando el datagrid carga los datos
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception

            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '************************ OTROS EVENTOS *********************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Eventos que se dispara cuando cierro el Formulario emergente y actualiza los datos
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' This runs on every close of the detail form, including a cancel, so the list reloads
        ' even when nothing was saved.
        LoadDatos(False)
    End Sub

    'Evento que se dispara al presionar el enter dentro de los campos del grupo de busqueda
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp, TxtName.KeyUp
        ' Enter in either filter box starts a new search, just as the button does.
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    'Evento que se dispara al presionar el boton de Buscar
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
