' A Windows form that lists the carton label rows for one process and a set of orders in a paged
' grid, and lets the user print those labels or generate a flat file. On load it reads the user's
' resource list, defines the grid columns and custom buttons, then fills the grid through a
' service call that receives the paging, sort, process and order arguments. The grid control calls
' back into LoadDatos whenever it needs data again, and its button events send printing to
' PrintLabels and flat-file generation to a separate service call. Printing rows that were already
' printed also requires a resource entry for the user.
Imports System.IO
Imports TorreVo
Imports TorreVo.Controls
Imports System.ComponentModel
Imports System.Data.Entity.Validation


Public Class CartonizacionCxsSaldosForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Received in the constructor and used for the owner, depot, plant and user name in every
    ''' service call.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private ValuesTaskTypes As String
    Private LoadFlag As Boolean
    Private oUser As TSC_USERS
    Private _Pro_Id As Int64 = 0
    ''' <summary>
    ''' Starts at zero, is passed to the data call, and is handed to the grid's DataSource together
    ''' with each loaded table.
    ''' </summary>
    Private EstimatedRowCount As Int64 = 0
    Private dtCartonizacion As DataTable = Nothing
    Private _Row As DataRow = Nothing
    Private _p_orders As String = String.Empty
    ''' <summary>
    ''' Resource key looked up in Resources; its presence lets the user print rows that already have
    ''' a printing user.
    ''' </summary>
    Private AppPrintLabels As String = "AppPrintLabels"
    ''' <summary>
    ''' Stays Nothing until the Load handler fills it, so the print permission check depends on Load
    ''' having run.
    ''' </summary>
    Private Resources As List(Of String)

    ''' <summary>
    ''' The process id and order list are stored before SetResources runs, because SetResources
    ''' shows _Pro_Id in the process label.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Pro_Id As Int64, ByVal p_orders As String)
        ' This call is required by the designer.
        InitializeComponent()
        ctx = _ctx
        _Pro_Id = Pro_Id
        _p_orders = p_orders
        SetResources()
        ValuesTaskTypes = String.Empty
        LoadFlag = False
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub SetResources()
        Using ResXRes As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = ResXRes.GetString("CartonizacionCxsForm")
            LblTitle.Text = ResXRes.GetString("CartonizacionCxsSaldosForm")
            ' The Int64 process id is converted implicitly to text for the label.
            lblProcesoNo.Text = _Pro_Id
            BtnClose.Text = ResXRes.GetString("AppCloseBtn")
        End Using
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Returns at once while the worker is running, because RunWorkerAsync throws
    ''' InvalidOperationException if it is called on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()

        If Me.BackgroundWorker1.IsBusy = True Then
            Exit Sub
        End If

        Me.BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the default cursor that the Load handler set to WaitCursor, and marks the form as
    ''' loaded.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            LoadFlag = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Order matters: the resource list is read first, the columns must exist before data is bound,
    ''' and LoadDatos(True) loads the first page; the cursor is reset later, when the worker
    ''' completes.
    ''' </summary>
    Private Sub CartonizacionCxsSaldosForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Cursor = Cursors.WaitCursor

            Resources = ServiceOutbound.TscResourcesByUserList(ctx.UserName.ToString)

            LoadColumnas()
            LoadBotonesPersonalizados()
            LoadDatos(True)
            StartWorker1()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Search(Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs)
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub


    ''' <summary>
    ''' The names given here are matched as strings in the click handlers: "btnImprimir" in
    ''' CCLClickBotonesMenuItems and "GenerarPlanoToolStripMenuItem" in CCLClickBotones, so a rename
    ''' must change both places.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            CCLDatagridControl1.AgregarItemMenu("btnImprimir", "Imprimir", My.Resources.TlsPrint_Image, False)
            CCLDatagridControl1.AgregarBotonDesplegable("EtiquetasEmpaqueToolStripMenuItem", "Etiquetas de Empaque", My.Resources.exporttodatabase)
            ' Adds the "Generar Plano" entry beneath the "Etiquetas de Empaque" dropdown created
            ' on the line above.
            CCLDatagridControl1.AgregarBotonDesplegable("EtiquetasEmpaqueToolStripMenuItem", "GenerarPlanoToolStripMenuItem", "Generar Plano")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' PrintLabels reads LCM_ID and the print check reads LCM_PRINTING_BY, so those field names
    ''' must stay in line with the loaded data.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            Using (New System.Resources.ResXResourceSet(My.Resources.LangFile))

                CCLDatagridControl1.AgregarColumnas("LCM_ID", "Id", True, GetType(Int64), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, False, True, TipoOrden.Descendente, False, False, 100, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_PRO_ID", "Proceso No", True, GetType(Int64), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, False, True, TipoOrden.Descendente, False, False, 100, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_OBO_ID", "Pedido No", True, GetType(Int64), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, False, True, TipoOrden.Ascendente, False, False, 140, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_OBO_SHIPTO_CODE", "Codigo de Tienda", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 120, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_OBO_SHIPTO_NAME", "Tienda", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 120, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_OBO_STORE2_ADDRESS", "Dirección", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 100, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_CIT_NAME", "Ciudad", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 120, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_OBO_ORDER", "Documento No", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 100, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_CURRENT_CASE", "Caja No", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Ascendente, False, False, 120, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_CASE_COUNT", "Total Cajas", True, GetType(Int64), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_PRINTING_BY", "Impreso Por", True, GetType(String), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 110, TipoDeLetra.Normal, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("LCM_PRINTING_ON", "Fecha Impresión", True, GetType(Date), TipoCampoDataGridView.ColumnaTextoSoloLectura, True, True, True, TipoOrden.Descendente, False, False, 110, TipoDeLetra.Normal, 0, False, False, "A", "I")

            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Initialize = True asks the grid for the starting record of a fresh query, and False keeps
    ''' the current position; owner, depot, page size, sort, process id and orders are sent along
    ''' with it.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Dim ex As Exception
        Try
            dtCartonizacion = ServiceOutbound.sp_cartonizacion_cxs_saldos(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento, EstimatedRowCount, _Pro_Id, _p_orders)
            CCLDatagridControl1.DataSource(dtCartonizacion, EstimatedRowCount)
        Catch ex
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
    ''' Handles the dropdown button; the flat file is generated by the service from the process id
    ''' and the grid's current sort column.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "GenerarPlanoToolStripMenuItem"
                    ' Errors are shown here instead of being rethrown, so the outer Finally still
                    ' resets the cursor.
                    Try
                        ServiceOutbound.sp_labels_crtn_cs_ff(_Pro_Id, CCLDatagridControl1.CCLOrdenamientoColumna)
                    Catch ex As Exception
                        TorreVo.CCLUtilidades.ShowError(ex)
                    End Try
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try

            Select Case NombreBoton
                Case "btnImprimir"
                    ' The row filter counts the selected rows whose printing user is empty or
                    ' null. If 3 rows are selected and all 3 are unprinted, the filter returns 3,
                    ' the counts match, and the rows print directly. If one row was already
                    ' printed, the filter returns 2, so printing needs the AppPrintLabels
                    ' resource.
                    If DatosSeleccionados.Rows.Count = DatosSeleccionados.Select("LCM_PRINTING_BY = '' or LCM_PRINTING_BY is null", "").Length Then
                        PrintLabels(DatosSeleccionados)
                    Else
                        If Resources.Contains(AppPrintLabels) Then
                            PrintLabels(DatosSeleccionados)
                        Else
                            Using ResXRes As New System.Resources.ResXResourceSet(My.Resources.LangFile)
                                TorreVo.CCLUtilidades.ShowError(ResXRes.GetString("TobProcessOrdersNotPrintLabelAlert"))
                            End Using
                        End If
                    End If
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of LCM_ID values; for example, ids 5, 9 and 12 become
    ''' "5,9,12". The comma is added only while i &lt; cnt, so the list has no trailing comma. An
    ''' empty selection gives cnt = -1, so the loop does not run and the list is empty.
    ''' </summary>
    Private Sub PrintLabels(DatosSeleccionados As DataTable)
        Try
            Dim pedidos As String = String.Empty
            Dim i As Integer
            Dim cnt As Integer

            cnt = DatosSeleccionados.Rows.Count - 1
            For i = 0 To cnt
                'LCM_ID
                pedidos &= DatosSeleccionados.Rows(i).Item("LCM_ID").ToString
                If i < cnt Then
                    pedidos &= ","
                End If
            Next
            ' The printer is looked up by the user's plant and name. If none is found, the method
            ' exits before the confirmation dialog and before any service call.
            Dim Printer = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            If Printer Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2) Then
                Cursor = Cursors.WaitCursor
                ' Each string returned by the service is written to its own file in the current
                ' directory, named with the current tick count, and the file is sent raw to the
                ' user's printer.
                For Each codetxt In ServiceOutbound.sp_cartonizacion_cxs_imprimir_saldos(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, pedidos, ctx.UserName)
                    Dim path As String = System.IO.Path.Combine(Directory.GetCurrentDirectory, "tmpdplfile" & Now.Ticks & ".dat")

                    Debug.WriteLine(path)
                    ' Create or overwrite the file.
                    Using sw As StreamWriter = File.CreateText(path)
                        sw.Write(codetxt)
                        sw.Close()
                    End Using

                    Try
                        RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, path)
                    Finally
                        ' Deletes the file in a Finally block, so the file is removed even when
                        ' sending it to the printer fails.
                        File.Delete(path)
                    End Try
                Next
                ' Reloads the current page without resetting to the first record, so the grid
                ' shows the new printing user and date.
                LoadDatos(False)
            End If
        Catch ex As Exception
            Throw ex
        Finally

            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid when it needs data again, for example after paging or sorting; it reloads
    ''' without resetting to the first record and shows any error instead of rethrowing it.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)  'Funcion para Cargar los datos de la grilla.

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class
