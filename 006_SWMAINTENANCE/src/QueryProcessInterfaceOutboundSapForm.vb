' Shows a paged report of outbound orders for the security context's owner and depot between two
' picked dates, and opens log or field views for a chosen row. The constructor keeps the context,
' creates the service and sets titles and lookup lists. The Load event then defines the grid
' columns and its drop-down buttons. Data is fetched by one method, LoadDatos, which the search
' button calls with True and the grid's own data request calls with False. Button clicks on a grid
' row open separate child forms in the same MDI parent and pass them the row and the context.
Option Explicit On
Option Strict On

Imports TorreVo
Imports SW_MTCE_OBJECTS
Imports FensaLia

Public Class QueryProcessInterfaceOutboundSapForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Supplies the owner and depot ids for every query and is handed to each child form opened
    ''' from the grid.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Single service instance used both for the lookup lists at construction and for every grid
    ''' query.
    ''' </summary>
    Private service As IService
    Private o As VMT_INTERFACE_PROCESS_VO1

#Region " INICIALIZACIÓN "

    Public Sub New(ByRef ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Establecer maximizacion del formulario
        Me.WindowState = FormWindowState.Maximized
        ' Seguridad
        Me.ctx = ctx
        ' The service must exist before SetResources runs, because that method already calls it to
        ' fetch the interface and result lists.
        Me.service = New Service()
        SetResources()

    End Sub

    ''' <summary>
    ''' Columns are defined before the buttons are added, and any failure during setup is only
    ''' reported in a message box, so the form still opens.
    ''' </summary>
    Private Sub QueryMenuItemsForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub SetResources()

        'Titulo Formulario
        Me.Text = "Interfaces - Informe Salidas SAP"

        'Titulo Cabecera
        LblTitle.Text = "Interfaces - Informe Salidas SAP"

        'Boton Busqueda
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")

        'Interfaces
        Dim interfacesList As List(Of VMT_INTERFACES_VO1) = New List(Of VMT_INTERFACES_VO1)
        ' A first entry whose INT_NAME ends up Nothing is placed ahead of the interfaces returned
        ' by the service.
        Dim i_operational As VMT_INTERFACES_VO1 = New VMT_INTERFACES_VO1()
        i_operational.INT_NAME = " - "
        i_operational.INT_NAME = Nothing
        interfacesList.Add(i_operational)
        interfacesList.AddRange(service.TmtInterfacesProcessGetListTmtInterface())

        'Resultados
        Dim procetResultList As List(Of VMT_INTERFACE_PRC_RESULTS_VO1) = New List(Of VMT_INTERFACE_PRC_RESULTS_VO1)
        ' Same pattern for process results: an entry whose INPR_NAME ends up Nothing comes first,
        ' then the service's results.
        Dim process_operational As VMT_INTERFACE_PRC_RESULTS_VO1 = New VMT_INTERFACE_PRC_RESULTS_VO1()
        process_operational.INPR_NAME = " - "
        process_operational.INPR_NAME = Nothing
        procetResultList.Add(process_operational)
        procetResultList.AddRange(service.TmtInterfacesProcessGetListTmtInterfacePrcResults())

    End Sub

#End Region

#Region " BUSQUEDA "

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' True marks a fresh search, as opposed to the grid's own reload request, which passes
            ' False.
            LoadDatos(True)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

#Region " METODOS GENERICOS "

    Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

        Try
            ' The first call creates the parent drop-down "btnVisualizar"; the next two add
            ' entries under it, and their names are the ones the click handler matches.
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "Ver", My.Resources.TlsNew_Image)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerLogs", "Logs", Nothing)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerCampos", "Campos", Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas

        Try
            ' The columns of the orders that PK_INTERFACES.SP_FACT_OUTBOUND_ORDERS_VO1 returns.
            CCLDatagridControl1.AgregarColumnas("OBO_ID", "OBO_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_ORDER", "Pedido", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_ORDER2", "Pedido 2", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_PURCHASE_ORDER", "Orden de compra", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_INVOICE", "Factura", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_ORDER_DATE", "Fecha", True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("OBO_STATE", "Estado", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos

        Try

            ' The button is disabled during the query so a second search cannot start; the Finally
            ' block re-enables it and restores the cursor even when the call fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            Dim totalRecords As Long = 0
            ' Both dates are cut to midnight, and the end date is moved one day on, so a range
            ' picked as 3 Mar 14:20 to 5 Mar becomes 3 Mar 00:00 to 6 Mar 00:00 and covers the
            ' whole end day. Paging start, page size and ordering come from the grid control, and
            ' totalRecords is passed on to the grid with the table.
            Dim data As DataTable = service.sp_fact_outbound_orders_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, New DateTime(dtpDateStart.Value.Year, dtpDateStart.Value.Month, dtpDateStart.Value.Day), New DateTime(dtpDateEnd.Value.Year, dtpDateEnd.Value.Month, dtpDateEnd.Value.Day).AddDays(1), CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento, totalRecords)

            'Definir los valores en el DataGrid
            CCLDatagridControl1.DataSource(data, totalRecords)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox


    End Sub

    'EVENTO QUE CONTROLA EL CLICK DE LA GRILLA
    Private Sub CCLDatagridControl1_CCLClickBotones(ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccioandos As DataTable) Handles CCLDatagridControl1.CCLClickBotones

        Dim Modif As String
        Dim InterfaceLogsForm As QueryInterfaceLogsForm
        Dim InterfaceFieldsForm As QueryInterfaceFieldsForm

        Try

            If NombreBoton <> "btnVisualizar" Then
                Modif = ""
            End If

            ' Nothing is opened when no row is supplied, since both child forms are built from the
            ' row.
            If Row IsNot Nothing Then

                Select Case NombreBoton

                    Case "btnVerLogs"
                        'Logs Form
                        InterfaceLogsForm = New QueryInterfaceLogsForm(ctx, Row)
                        ' Each child form shares this form's MDI parent and is shown without
                        ' blocking, so several can stay open at once.
                        InterfaceLogsForm.MdiParent = Me.MdiParent
                        InterfaceLogsForm.Show()

                    Case "btnVerCampos"
                        'Details Form
                        InterfaceFieldsForm = New QueryInterfaceFieldsForm(ctx, Row)
                        InterfaceFieldsForm.MdiParent = Me.MdiParent
                        InterfaceFieldsForm.Show()

                End Select

            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The grid raises this when it needs data again. It reloads with False, unlike the search
    ''' button, and shows errors through the shared error helper instead of a plain message box.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos

        Try
            LoadDatos(False)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub


#End Region

    Private Sub CmbInterfaces_DropDown(sender As Object, e As EventArgs)

    End Sub
End Class
