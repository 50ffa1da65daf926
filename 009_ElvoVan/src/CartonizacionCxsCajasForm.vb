' Shows the cartonization boxes of one process, optionally narrowed by an orders string, in a
' paged grid. It lets the user print box labels to their configured raw printer or generate a flat
' file for the process. The constructor stores the security context, process id and orders, and
' sets the captions. Load then fetches the user's resource list, defines the columns and buttons,
' loads the first page and starts the worker. After that, grid events drive LoadDatos, the
' flat-file procedure and PrintLabels. The filters and the row estimate kept in fields are shared
' by every query.
Imports System.ComponentModel
Imports TorreVo
Imports System.Data.EntityClient
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.OleDb

Partial Public Class CartonizacionCxsCajasForm
    Implements CCLIDatagridControl

#Region "Declaraciones"
    ''' <summary>
    ''' Supplies the owner, depot, plant and user name sent with every service call; it is taken
    ''' from the caller in the constructor.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Every query, the printer lookup and the label and flat-file procedures go through this
    ''' service instance.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private ValuesTaskTypes As String
    Private LoadFlag As Boolean
    Private oUser As TSC_USERS
    ''' <summary>
    ''' Process id shown in the header and passed as a filter to both the grid query and the
    ''' flat-file procedure.
    ''' </summary>
    Private _Pro_Id As Long = 0
    ''' <summary>
    ''' Row estimate handed to the query together with the paging values, then given to the grid
    ''' with the table so it can size its pagination.
    ''' </summary>
    Private EstimatedRowCount As Long = 0
    Private dtCartonizacion As DataTable = Nothing
    ''' <summary>
    ''' Orders filter received from the caller and forwarded unchanged to the grid query.
    ''' </summary>
    Private _p_orders As String = String.Empty
    ''' <summary>
    ''' Resource key the user must hold in Resources to reprint boxes that already have a printed-by
    ''' value.
    ''' </summary>
    Private AppPrintLabels As String = "AppPrintLabels"
    ''' <summary>
    ''' Resource names granted to the current user, filled in Load and checked before a reprint is
    ''' allowed.
    ''' </summary>
    Dim Resources As List(Of String)
#End Region

#Region "Constructor"

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Pro_Id As Long, p_orders As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        _Pro_Id = Pro_Id
        _p_orders = p_orders
        ' Captions are set here, before Load, so the form shows translated text and the process
        ' number as soon as it opens.
        SetResources()
        ValuesTaskTypes = String.Empty
        LoadFlag = False
    End Sub

#End Region

#Region "Traducciones"

    Private Sub SetResources()

        Using res As New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Text = res.GetString("CartonizacionCxsForm")
            LblTitle.Text = res.GetString("CartonizacionCxsCajasForm")
            ' The Long process id is converted implicitly to text for the label.
            lblProcesoNo.Text = _Pro_Id
            BtnClose.Text = res.GetString("AppCloseBtn")

        End Using

    End Sub

#End Region

#Region "Procedimientos"
#Region "Background Worker"

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Sub StartWorker1()

        ' RunWorkerAsync throws if the worker is already running, so a second start request is
        ' simply ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If

        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Marks the initial load as finished once the worker completes.
            LoadFlag = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Restores the cursor that Load switched to WaitCursor, since Load itself never resets
            ' it.
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    Private Sub CartonizacionCxsCajasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Must run before any print request, because the reprint check reads this list.
            Resources = ServiceOutbound.TscResourcesByUserList(ctx.UserName.ToString())
            ' Columns are defined before LoadDatos so the returned table binds to the declared
            ' fields.
            LoadColumnas()
            LoadBotonesPersonalizados()
            ' True asks the grid for the starting row of a fresh query, so the first page is
            ' loaded.
            LoadDatos(True)
            StartWorker1()
        Catch ex As Exception
            ' Load failures are rethrown to the caller instead of being shown in a message box.
            Throw ex
        End Try
    End Sub
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor

        Catch ex As Exception
            ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs)
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            'Load de Menu Contextual
            CCLDatagridControl1.AgregarItemMenu("btnImprimir", "Imprimir", My.Resources.TlsPrint_Image, False)
            ' Parent dropdown; the next line adds the flat-file entry beneath it using the
            ' parent's name.
            CCLDatagridControl1.AgregarBotonDesplegable("EtiquetasEmpaqueToolStripMenuItem", "Etiquetas de Empaque", My.Resources.exporttodatabase)
            ' The item name must match the Case in CCLClickBotones, or the click does nothing.
            CCLDatagridControl1.AgregarBotonDesplegable("EtiquetasEmpaqueToolStripMenuItem", "GenerarPlanoToolStripMenuItem", "Generar Plano")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            Using res As New Resources.ResXResourceSet(My.Resources.langFile)

                ' Each field name must match a column of the table returned by the cartonization
                ' query. The id column sorts descending, while the order and box number columns
                ' sort ascending.
                CCLDatagridControl1.AgregarColumnas("LCS_ID", "Id", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_PRO_ID", "Proceso No", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_OBO_ID", "Pedido No", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Ascendente, False, False, 140, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_OBO_SHIPTO_NAME", "Tienda", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 120, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_OBO_STORE2_ADDRESS", "Dirección", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 120, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_CIT_NAME", "Ciudad", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_MAI_SKU", "Sku", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 120, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_MAI_DESCRIPTION", "Descripción", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_ITU_EAN_CODE", "Ean", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 120, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_LPI_LOT", "Lote", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_OBO_ORDER_DATE", "Fecha Documento", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_OBO_ORDER", "Documento No", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_MAI_PACKAGING", "Embalaje", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_EACH_CASE", "Unidades", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                ' Together with the next column, this shows each row's box number against the
                ' total box count.
                CCLDatagridControl1.AgregarColumnas("LCS_CURRENT_CASE", "Caja No", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_CASE_COUNT", "Total Cajas", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                ' The printed-by column is what the print handler tests to tell first prints from
                ' reprints.
                CCLDatagridControl1.AgregarColumnas("LCS_PRINTING_BY", "Impreso Por", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("LCS_PRINTING_ON", "Fecha Impresión", True, GetType(DateTime), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, False, False, 110, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)

            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try

            ' The grid supplies the start row (reset when Initialize is True), the page size and
            ' the current ordering. The form adds owner, depot, process and orders, so a refresh
            ' keeps the user's page and sort.
            dtCartonizacion = ServiceOutbound.sp_cartonizacion_cxs_cajas(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                                   CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento, EstimatedRowCount, _Pro_Id, _p_orders)

            ' The table and the row estimate go to the grid together; it draws the current page
            ' and its paging from them.
            CCLDatagridControl1.DataSource(dtCartonizacion, EstimatedRowCount)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "GenerarPlanoToolStripMenuItem"

                    ' Generates the flat file for the whole process, ordered by the column the
                    ' grid is currently sorted on.
                    ServiceOutbound.sp_labels_crtn_cs_ff(_Pro_Id, CCLDatagridControl1.CCLOrdenamientoColumna)

            End Select

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            Select Case NombreBoton

                Case "btnImprimir"
                    ' Compares the number of selected rows with the number of rows that have no
                    ' printed-by value; equal counts mean nothing was printed yet. Example: with 5
                    ' selected rows of which 2 were already printed, Select returns 3, which is
                    ' not 5, so the reprint permission is required. An empty selection gives 0 = 0
                    ' and goes straight to PrintLabels.
                    If DatosSeleccionados.Rows.Count = DatosSeleccionados.Select("LCS_PRINTING_BY = '' or LCS_PRINTING_BY is null", "").Length Then
                        PrintLabels(DatosSeleccionados)
                    Else
                        ' A reprint goes ahead only when the user's resource list contains the
                        ' AppPrintLabels key; otherwise the translated alert is shown.
                        If Resources.Contains(AppPrintLabels) Then
                            PrintLabels(DatosSeleccionados)
                        Else
                            Using res As New Resources.ResXResourceSet(My.Resources.langFile)
                                ShowError(res.GetString("TobProcessOrdersNotPrintLabelAlert"))
                            End Using
                        End If

                    End If

            End Select

        Catch ex As Exception
            ' Errors rethrown by PrintLabels end up here and are shown to the user.
            ShowError(ex)
        Finally
            ' Resets the cursor even when PrintLabels failed partway through a batch.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PrintLabels(DatosSeleccionados As DataTable)
        Try
            Dim ids As String = String.Empty
            ' aux is the last index; with no rows it is -1, the loop does not run and ids stays
            ' empty.
            Dim aux As Integer = DatosSeleccionados.Rows.Count - 1
            For i = 0 To aux
                ' Builds a comma list of box ids with no trailing comma; rows with ids 10, 11 and
                ' 12 give "10,11,12".
                ids += DatosSeleccionados.Rows(i)("LCS_ID").ToString()
                If i < aux Then
                    ids += ","
                End If
            Next

            ' The printer is looked up by the depot's plant and the user name; without one nothing
            ' is printed.
            Dim printer = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            If printer Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' The second button is the default, so pressing Enter on the prompt does not start
            ' printing by default.
            If Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2) Then
                Me.Cursor = Cursors.WaitCursor
                ' The procedure receives the selected ids and the user name. It returns one
                ' printable text per item, and each is sent to the printer separately.
                For Each linea In ServiceOutbound.sp_cartonizacion_cxs_imprimir_cajas(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ids, ctx.UserName)
                    ' Each text gets its own file in the current directory, named with the clock
                    ' ticks so names differ between iterations.
                    Dim fName = Path.Combine(System.IO.Directory.GetCurrentDirectory(), "tmpdplfile" & Now.Ticks & ".dat")
                    Debug.WriteLine(fName)
                    ' The file must be written and closed before it is handed to the printer
                    ' helper.
                    Using sw As StreamWriter = File.CreateText(fName)
                        sw.Write(linea)
                        sw.Close()
                    End Using

                    ' Now print the RAW file
                    RawPrinterHelper.SendFileToPrinter(printer.PRT_NAME, fName)
                    ' The temporary file is removed right after sending, so only one exists at a
                    ' time.
                    File.Delete(fName)
                Next
                ' Re-queries the current page without resetting paging, so the grid is refreshed
                ' after printing.
                LoadDatos(False)

            End If

        Catch ex As Exception
            ' Rethrown to the menu handler, which shows the message and resets the cursor.
            Throw ex
        Finally
            ' Also runs on the no-printer exit and on a cancelled confirmation, so the cursor
            ' never stays busy.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#Region "CCL"

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Grid-initiated reloads pass False, keeping the grid's current paging position
            ' instead of starting over.
            LoadDatos(False)
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

#End Region

End Class
