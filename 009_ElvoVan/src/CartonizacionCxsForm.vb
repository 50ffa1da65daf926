' A Windows Forms screen showing the cartonization data of one process number in two paged grids:
' order rows on the documents tab and invoice totals on the invoices tab. On load it reads the
' user's resource keys, defines columns and custom buttons, fills the documents grid and starts a
' background worker whose completion sets LoadFlag and restores the cursor. Grid buttons join the
' selected rows into comma-separated id lists, which go to modal child dialogs, to dispatch label
' printing on the user's configured printer, or to an EDI export that writes one file per returned
' block into a chosen folder. In this form the invoices grid is filled only on tab entry, through
' a flag set in Selecting and consumed in SelectedIndexChanged.
Imports System.ComponentModel

Public Class CartonizacionCxsForm
    Implements TorreVo.CCLIDatagridControl

#Region "Variables Locales"

    ''' <summary>
    ''' Context given to the constructor; it supplies the owner id, depot id, plant id and user name
    ''' used in every service call of this form.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Single service instance used for all grid queries, resource lookup, printer lookup, label
    ''' data and EDI data.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private ValuesTaskTypes As String
    Private LoadFlag As Boolean
    Private oUser As TSC_USERS
    ''' <summary>
    ''' Process number the form is bound to; it filters both grid queries, is passed to the child
    ''' label dialogs and is shown in lblProcesoNo.
    ''' </summary>
    Private _Pro_Id As Long = 0
    ''' <summary>
    ''' Shared by both grid loads: it is passed into each query call, and the value it holds
    ''' afterwards is handed to the grid's DataSource together with the table for paging.
    ''' </summary>
    Private EstimatedRowCount As Long = 0
    ''' <summary>
    ''' Both LoadDatos and LoadFacturas overwrite this table, so it only holds whatever grid was
    ''' loaded most recently.
    ''' </summary>
    Dim dtCartonizacion As DataTable = Nothing
    ''' <summary>
    ''' Set in TabControl1_Selecting and cleared in TabControl1_SelectedIndexChanged once the
    ''' matching grid has been reloaded; the next flag does the same for the invoices tab.
    ''' </summary>
    Dim boolSelecionarDocumentos As Boolean = False
    Dim boolSelecionarFacturas As Boolean = False
    ''' <summary>
    ''' Resource key the user must hold to print dispatch labels again for rows that already have a
    ''' PCC_PRINTING_BY value.
    ''' </summary>
    Private AppPrintLabels As String = "AppPrintLabels"
    ''' <summary>
    ''' Resource keys granted to the current user, filled in the Load handler; the reprint check in
    ''' CCLDatagridControl1_CCLClickBotonesMenuItems reads it, so it must be loaded before any menu
    ''' click.
    ''' </summary>
    Private Resources As List(Of String)

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The context and process number are stored before SetResources runs because SetResources
    ''' writes _Pro_Id into lblProcesoNo; calling it first would display 0.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Pro_Id As Long)

        MyBase.New()

        InitializeComponent()

        ctx = _ctx

        _Pro_Id = Pro_Id

        SetResources()

        ValuesTaskTypes = String.Empty

        LoadFlag = False

    End Sub

    Private Sub SetResources()
        ' The title text and the close caption come from the language resource file, while the
        ' process label shows the number itself, converted implicitly from Long to String.
        Using lang As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
            With lang
                'Titulo
                Me.Text = .GetString("CartonizacionCxsForm")
                Me.LblTitle.Text = .GetString("CartonizacionCxsForm")
                lblProcesoNo.Text = _Pro_Id
                BtnClose.Text = .GetString("AppCloseBtn")
            End With
        End Using
    End Sub

#End Region

#Region "Background Workers"

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on the DoWork and RunWorkerCompleted
    ''' handlers below are bound to this instance.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync raises InvalidOperationException when the worker is already busy, so a
        ' call made while it runs is simply ignored.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork
        Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the worker finishes; it marks the form as loaded and, in Finally, resets the wait
    ''' cursor that the Load handler set and left on.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
          Handles BackgroundWorker1.RunWorkerCompleted

        Try
            LoadFlag = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Metodos Generador por el Disenador"

#End Region

#Region "Eventos del Formulario"

    Private Sub CartonizacionCxsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Order matters: the user's resources come first for the reprint check, then columns and
        ' custom buttons are set up before LoadDatos binds the first page, and the worker is
        ' started last; the wait cursor set here stays until the worker's completion handler
        ' resets it, and any error is rethrown to the Load event's caller.
        Try
            Cursor = Cursors.WaitCursor

            ' Obtener Recursos de Usuario
            Resources = ServiceOutbound.TscResourcesByUserList(ctx.UserName.ToString)

            LoadColumnas()

            LoadBotonesPersonalizados()

            LoadDatos(True)

            StartWorker1()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor


        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As EventArgs)
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Datagrid Control"

    ''' <summary>
    ''' The button and menu names registered here are the keys matched by the Select Case branches
    ''' of the click handlers and by the menu-opening handler, so a renamed key silently stops its
    ''' action.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

            ' A dropdown named btnEtiquetas is created first, and the next two calls attach
            ' btnEtiquetasCajas and btnEtiquetasSaldos to it by that parent name.
            CCLDatagridControl1.AgregarBotonDesplegable("btnEtiquetas", "Etiquteas", My.Resources.TlsPrint_Image)
            CCLDatagridControl1.AgregarBotonDesplegable("btnEtiquetas", "btnEtiquetasCajas", "Cajas", My.Resources.exporttofile)
            CCLDatagridControl1.AgregarBotonDesplegable("btnEtiquetas", "btnEtiquetasSaldos", "Saldos", My.Resources.exporttodatabase)
            CCLDatagridControl1.AgregarItemMenu("btnImprimirEtiquetasDespacho", "Imprimir Etiqueta de Despacho", My.Resources.TlsPrint_Image, False)
            CCLDatagridControlFacturas.AgregarItemMenu("btnExportarEdi", "Exportar Archivo Edi", My.Resources.exporttodatabase, False)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            Using lang As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)

                ' Pivot layout grouped by OBO_TRACKING_NUMBER over the four quantity columns;
                ' these field names match the columns defined below.
                CCLDatagridControl1.CCLLayoutType = New TorreVo.DatagridControlCCLLayoutType(TorreVo.Controls.CCLLayoutType.Pivot, "OBO_TRACKING_NUMBER", {"PKO_EACH_QTY", "PKO_CASE_COUNT", "PKO_MODULE_QTY", "PKO_MODULE_CASE_COUNT"})

                ' Columns are added by field name; PCC_ID is read by PrintLabels, OBO_ID by the
                ' label dialog handlers, and PCC_PRINTING_BY by the reprint check, so these fields
                ' have to exist in the query result.
                CCLDatagridControl1.AgregarColumnas("PCC_ID", "PCC_ID", True, GetType(Long), 1, True, False, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PRO_ID", "Proceso No", True, GetType(Long), 1, True, False, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_ID", "Pedido No", True, GetType(Long), 1, True, False, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_SOLDTO", "Tienda de Despacho", True, GetType(String), 1, True, True, True, 3, False, False, 140, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_SHIPTO_CODE", "Codigo Tienda", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_SHIPTO_NAME", "Tienda de Entrega", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_TRACKING_NUMBER", "Transporte No", True, GetType(String), 1, True, True, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_INVOICE", "Factura No", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_ORDER", "Documento No", True, GetType(String), 1, True, True, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_ORDER2", "Docuemento2 No", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("OBO_PURCHASE_ORDER", "Orden de Compra", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PKO_EACH_QTY", "Cantidad", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PKO_CASE_COUNT", "Cajas", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PKO_MODULE_QTY", "Saldos", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PKO_MODULE_CASE_COUNT", "Cajas de Saldos", True, GetType(Long), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PCC_PRINTING_BY", "Impreso Por", True, GetType(String), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PCC_PRINTING_ON", "Fecha Impresión", True, GetType(Date), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)


                ' The invoices grid gets only the process, invoice and quantity columns;
                ' OBO_INVOICE is read by the menu-opening and EDI export handlers.
                CCLDatagridControlFacturas.AgregarColumnas("PRO_ID", "Proceso No", True, GetType(Long), 1, True, False, True, 3, False, False, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControlFacturas.AgregarColumnas("OBO_INVOICE", "Factura No", True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControlFacturas.AgregarColumnas("PKO_EACH_QTY", "Cantidad", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControlFacturas.AgregarColumnas("PKO_CASE_COUNT", "Cajas", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControlFacturas.AgregarColumnas("PKO_MODULE_QTY", "Saldos", True, GetType(Long), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControlFacturas.AgregarColumnas("PKO_MODULE_CASE_COUNT", "Cajas de Saldos", True, GetType(Long), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)

            End Using
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Initialize goes to the grid's starting-record helper; callers pass True on first load and
    ''' tab entry, and False after printing or when the grid asks for data, so the current paging
    ''' position is used in those cases. Page size and ordering also come from the grid, and the
    ''' returned table is bound along with EstimatedRowCount.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try

            ' Cargar los datos en el control
            dtCartonizacion = New DataTable
            dtCartonizacion = ServiceOutbound.sp_cartonizacion_cxs_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                      CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                      CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                      CCLDatagridControl1.CCLOrdenamiento(""), EstimatedRowCount, _Pro_Id)
            CCLDatagridControl1.DataSource(dtCartonizacion, EstimatedRowCount)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same paging pattern as LoadDatos, but against the invoices grid and its own query, reusing
    ''' the same row count field and table field.
    ''' </summary>
    Public Sub LoadFacturas(ByVal Initialize As Boolean)
        Try

            ' Cargar los datos en el control
            dtCartonizacion = New DataTable
            dtCartonizacion = ServiceOutbound.sp_process_crtn_cxs_vo3(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                      CCLDatagridControlFacturas.CCLPaginacionRegistroInicial(Initialize),
                                                      CCLDatagridControlFacturas.CCLPaginacionCantidadRegistros,
                                                      CCLDatagridControlFacturas.CCLOrdenamiento(""), EstimatedRowCount, _Pro_Id)
            CCLDatagridControlFacturas.DataSource(dtCartonizacion, EstimatedRowCount)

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

    ''' <summary>
    ''' Each label branch joins the OBO_ID of every selected row into a list with no trailing comma
    ''' (rows 101, 102 and 105 give "101,102,105") and opens its dialog modally with the process
    ''' number; with no selection only an alert appears.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "btnEtiquetasCajas"
                    Dim Cadena As String = String.Empty
                    For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        Cadena += DatosSeleccionados.Rows(i)("OBO_ID").ToString
                        If i = DatosSeleccionados.Rows.Count - 1 Then

                        Else
                            Cadena += ","
                        End If
                    Next
                    If DatosSeleccionados.Rows.Count > 0 Then
                        Dim Frm As New CartonizacionCxsCajasForm(ctx, _Pro_Id, Cadena)
                        Frm.ShowDialog()
                    Else
                        TorreVo.CCLUtilidades.ShowAlert("Es necesario seleccionar minimo un registro")
                    End If
                Case "btnEtiquetasSaldos"

                    Dim Cadena As String = String.Empty
                    For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        Cadena += DatosSeleccionados.Rows(i)("OBO_ID").ToString
                        If i = DatosSeleccionados.Rows.Count - 1 Then

                        Else
                            Cadena += ","
                        End If
                    Next
                    If DatosSeleccionados.Rows.Count > 0 Then
                        Dim Frm As New CartonizacionCxsSaldosForm(ctx, _Pro_Id, Cadena)
                        Frm.ShowDialog()
                    Else
                        TorreVo.CCLUtilidades.ShowAlert("Es necesario seleccionar minimo un registro")
                    End If

            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Labels print at once when every selected row has an empty or null PCC_PRINTING_BY, that is
    ''' when the Select count equals the row count (3 of 3). If even one row was printed before (2
    ''' of 3), the user needs the AppPrintLabels resource or gets a localized error. With nothing
    ''' selected both counts are 0, so PrintLabels is called and does nothing.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try

            Select Case NombreBoton
                Case "btnImprimirEtiquetasDespacho"
                    If DatosSeleccionados.Rows.Count = DatosSeleccionados.Select("PCC_PRINTING_BY = '' or PCC_PRINTING_BY is null", "").Length Then
                        PrintLabels(DatosSeleccionados)
                    Else
                        If Resources.Contains(AppPrintLabels) Then
                            PrintLabels(DatosSeleccionados)
                        Else
                            Using lang As New System.Resources.ResXResourceSet(My.Resources.Resources.langFile)
                                TorreVo.CCLUtilidades.ShowError(lang.GetString("TobProcessOrdersNotPrintLabelAlert"))
                            End Using
                        End If
                    End If
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the comma list of PCC_ID values from the selected rows and asks for confirmation; on
    ''' Yes it sends the labels and reloads the current page. Errors are rethrown to the menu
    ''' handler, which displays them, and the cursor is reset in Finally in every case.
    ''' </summary>
    Private Sub PrintLabels(DatosSeleccionados As DataTable)
        Try
            If DatosSeleccionados.Rows.Count > 0 Then

                Dim StrPccId As String = String.Empty
                ' This holds the last index, not the count: with 2 rows it is 1, the loop runs
                ' 0..1, and the comma is added only after index 0.
                Dim CantidadRegistros As Integer = DatosSeleccionados.Rows.Count - 1
                Dim I As Integer
                For I = 0 To CantidadRegistros
                    StrPccId += DatosSeleccionados.Rows(I)("PCC_ID").ToString
                    If Not I = CantidadRegistros Then
                        StrPccId += ","
                    End If
                Next

                If MessageBox.Show(Util.GetResxMessage("ConfirmPackingSlipPrintLabels"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    ' Receives the PCC_ID list built above, despite the parameter name it is bound
                    ' to.
                    PrintDispatchlabels(StrPccId)
                    LoadDatos(False)
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the documents grid when it needs data again; reloading with False keeps the grid's
    ''' own paging position.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Looks up the user's printer for the depot's plant; without one it shows a warning and prints
    ''' nothing. Otherwise each string returned for the id list becomes one file that is sent by
    ''' printer name, giving one print job per returned string.
    ''' </summary>
    Private Sub PrintDispatchlabels(TpsOboId As String)
        Try

            Dim printer As TMT_PRINTERS = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            If printer Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            For Each value As String In ServiceOutbound.GetOutboundDispatchLabels(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TpsOboId, ctx.UserName)
                ' The Now.Ticks suffix gives each label its own file name in the current
                ' directory, and the Finally below deletes the file even when sending it fails.
                Dim pack As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory, "tmpdplfile" & Now.Ticks & ".dat")
                Debug.WriteLine(pack)
                ' File.CreateText writes the label text as UTF-8, and
                ' RawPrinterHelper.SendFileToPrinter is then given the file's path.
                Using SW = IO.File.CreateText(pack)
                    SW.Write(value)
                    SW.Close()
                End Using
                Try
                    RawPrinterHelper.SendFileToPrinter(printer.PRT_NAME, pack)
                Finally
                    IO.File.Delete(pack)
                End Try
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Row("OBO_INVOICE").ToString turns DBNull into an empty string, so a row with a null invoice
    ''' hides the EDI export item the same way as a row with an empty one.
    ''' </summary>
    Private Sub CCLDatagridControlFacturas_CCLAbriendoMenu(sender As Object, e As ComponentModel.CancelEventArgs, Row As DataRow) Handles CCLDatagridControlFacturas.CCLAbriendoMenu
        Try
            If String.IsNullOrEmpty(Row("OBO_INVOICE").ToString) Then
                CType(sender, ContextMenuStrip).Items.Item("btnExportarEdi").Visible = False
            Else
                CType(sender, ContextMenuStrip).Items.Item("btnExportarEdi").Visible = True
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The export joins the selected invoice numbers, each in single quotes (F1 and F2 give
    ''' "'F1','F2'"), asks for a target folder, and then requests the EDI data with the code "CTL"
    ''' and that list; cancelling the folder dialog does nothing.
    ''' </summary>
    Private Sub CCLDatagridControlFacturas_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControlFacturas.CCLClickBotonesMenuItems
        Try
            Select Case NombreBoton
                Case "btnExportarEdi"
                    Dim Cadena As String = String.Empty
                    For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        Cadena += "'" & DatosSeleccionados.Rows(i)("OBO_INVOICE").ToString & "'"
                        If i = DatosSeleccionados.Rows.Count - 1 Then

                        Else
                            Cadena += ","
                        End If
                    Next

                    Dim Ubicacion As New Windows.Forms.FolderBrowserDialog
                    Ubicacion.Description = "Seleccionar ubicación"
                    If Ubicacion.ShowDialog = Windows.Forms.DialogResult.OK Then

                        Me.Cursor = Cursors.WaitCursor

                        Dim archivo As String = String.Empty
                        Dim datosArchivos As String = ServiceOutbound.GetOrders_Edi_Factura(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "CTL", Cadena)

                        If Not String.IsNullOrEmpty(datosArchivos) Then

                            ' The response is split on "<EOF>" into files and each file on
                            ' "<NAME>" into name and content; "a.txt<NAME>x<EOF>b.txt<NAME>y"
                            ' yields a.txt containing x and b.txt containing y in the chosen
                            ' folder.
                            Dim separatorFiles As String() = New String(0) {}
                            Dim separatorFileFields As String() = New String(0) {}
                            separatorFiles(0) = "<EOF>"
                            separatorFileFields(0) = "<NAME>"

                            Dim Files As String() = datosArchivos.Split(separatorFiles, System.StringSplitOptions.None)

                            For i As Integer = 0 To (Files.Length - 1)
                                Dim Fields As String() = Files(i).Split(separatorFileFields, System.StringSplitOptions.None)
                                ' StreamWriter(path) overwrites an existing file of the same name,
                                ' and WriteLine adds a line break after the content.
                                archivo = Ubicacion.SelectedPath & "\" & Fields(0)
                                Using sw As New System.IO.StreamWriter(archivo)
                                    sw.WriteLine(Fields(1))
                                    sw.Close()
                                End Using
                            Next
                            MessageBox.Show("Archivos generados con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else
                            TorreVo.CCLUtilidades.ShowAlert("No hay información para las facturas seleccionadas")
                        End If
                    End If


            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Resetting here also covers the wait cursor set before the service call, whether the
            ' export succeeds or throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CCLDatagridControlFacturas_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControlFacturas.CCLConsultarDatos
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        Try

            ' Selecting fires before the tab actually changes, so this only marks which grid to
            ' load and sets its grid view's Cargando flag; the load itself happens in
            ' SelectedIndexChanged.
            Select Case e.TabPage.Name
                Case "tpDocumentos"
                    boolSelecionarDocumentos = True
                    CCLDatagridControl1.CCLDataGridView.Cargando = True
                Case "tpFacturas"
                    boolSelecionarFacturas = True
                    CCLDatagridControlFacturas.CCLDataGridView.Cargando = True
            End Select

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Try

            ' Each flag triggers one reload from the first page and is then cleared, so every
            ' entry into a tab refreshes its grid once.
            If boolSelecionarDocumentos Then
                LoadDatos(True)
                boolSelecionarDocumentos = False
            End If
            If boolSelecionarFacturas Then
                LoadFacturas(True)
                boolSelecionarFacturas = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompletedListView(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompletedListView
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class
