' Lists inbound SAP orders for the current owner and depot in a paged grid, and opens log or field
' detail windows for a chosen row. The constructor keeps the security context and creates the
' service. Load then defines the grid columns and its "Ver" drop-down buttons. Both the search
' button and the grid's own data requests go through LoadDatos, which sends the date range, page
' start, page size and sort to the service and hands the returned table back to the grid. Row
' button clicks open a detail form under this form's MDI parent, passing the same context and the
' row.
Imports TorreVo

Public Class QueryProcessInterfaceInboundSapForm
    Inherits Form
    Implements CCLIDatagridControl
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService
    Dim o As VMT_INTERFACE_PROCESS_VO1
    ''' <summary>
    ''' The context is kept in a field so LoadDatos can read the owner and depot ids from it and
    ''' pass it on to the detail forms.
    ''' </summary>
    Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service()

        ' SetResources calls the service while the form is being constructed, so a failure there
        ' is raised out of New rather than caught by the Load handler.
        SetResources()

    End Sub

    Private Sub QueryMenuItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The three setup steps share one Try, so a failure in column setup skips the button setup
        ' and only shows the message.
        Try

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub SetResources()
        Text = "Interfaces - Informe Entradas SAP"
        LblTitle.Text = "Interfaces - Informe Entradas SAP"
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        ' In each list a placeholder entry is added first, ahead of the rows returned by the
        ' service.
        Dim t As New List(Of VMT_INTERFACES_VO1)
        Dim ni As New VMT_INTERFACES_VO1
        ni.INT_NAME = " - "
        ni.INT_NAME = Nothing
        t.Add(ni)
        t.AddRange(service.TmtInterfacesProcessGetListTmtInterface())

        Dim t1 As New List(Of VMT_INTERFACE_PRC_RESULTS_VO1)
        Dim ni1 As New VMT_INTERFACE_PRC_RESULTS_VO1
        ni1.INPR_NAME = " - "
        ni1.INPR_NAME = Nothing
        t1.Add(ni1)
        t1.AddRange(service.TmtInterfacesProcessGetListTmtInterfacePrcResults())
    End Sub


    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both child buttons name "btnVisualizar" as their parent, so that button must be added first.
    ''' Their own names are the values the click handler switches on.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "Ver", My.Resources.TlsNew_Image)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerLogs", "Logs", Nothing)
            CCLDatagridControl1.AgregarBotonDesplegable("btnVisualizar", "btnVerCampos", "Campos", Nothing)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' The columns of the orders that PK_INTERFACES.SP_FACT_INBOUND_ORDERS_VO1 returns.
            CCLDatagridControl1.AgregarColumnas("IBO_ID", "IBO_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_ORDER", "Pedido", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_ORDER2", "Pedido 2", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_PURCHASE_ORDER", "Orden de compra", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_INVOICE", "Factura", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_ORDER_DATE", "Fecha", True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("IBO_STATE", "Estado", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The flag goes to the grid's page-start property. The search button passes True, and the
    ''' grid's own data request passes False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            ' l starts at 0, is passed to the service, and is then given to the grid together with
            ' the table.
            Dim l As Long = 0

            Dim lt As DataTable
            Try

                ' Both pickers are reduced to midnight, and the end date is moved forward one day
                ' so that the whole end day is covered. For example, a start of 3 Mar 14:20 and an
                ' end of 5 Mar 09:00 are sent as 3 Mar 00:00 and 6 Mar 00:00.
                lt = service.sp_fact_inbound_orders_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                     New Date(dtpDateStart.Value.Year, dtpDateStart.Value.Month, dtpDateStart.Value.Day),
                     New Date(dtpDateEnd.Value.Year, dtpDateEnd.Value.Month, dtpDateEnd.Value.Day).AddDays(1),
                     CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                     CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                     CCLDatagridControl1.CCLOrdenamiento(""),
                     l)
                CCLDatagridControl1.DataSource(lt, l)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Every column in LoadColumnas is a TextBox, so there are no combo-box details to load.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccioandos As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try

            Dim VentanaDetalle As String
            If NombreBoton <> "btnVisualizar" Then
                VentanaDetalle = ""
            End If

            ' A click with no row opens nothing. The parent "btnVisualizar" has no case either, so
            ' only its two children open windows.
            If Row IsNot Nothing Then
                Select Case NombreBoton
                    Case "btnVerLogs"
                        ' Each click creates a new, independent window that is given the clicked
                        ' row.
                        Dim f As New QueryInterfaceLogsForm(ctx, Row)
                        f.MdiParent = MdiParent
                        f.Show()
                    Case "btnVerCampos"
                        Dim f2 As New QueryInterfaceFieldsForm(ctx, Row)
                        f2.MdiParent = MdiParent
                        f2.Show()
                End Select
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Grid-driven reloads pass False, so the page start is left for the grid to decide
            ' instead of being reset as a new search would.
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CmbInterfaces_DropDown(sender As Object, e As EventArgs)

    End Sub

End Class
