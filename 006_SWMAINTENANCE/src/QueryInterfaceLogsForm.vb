' Shows, in a maximized form, the log lines of one interface process, picked by the INP_ID of the
' DataRow passed in. The constructor calls the load routine directly; it defines the grid's three
' columns and builds o from that row, and every later query reads o.INP_ID. Each activation
' reloads the grid with Initialize True, while the grid's own CCLConsultarDatos event reloads with
' Initialize False. LoadDatos fetches one page and a total count from the service. On failure it
' sets _ErrorShown, so the activation caused by closing its message box skips the reload.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports TorreVo
Imports SW_MTCE_OBJECTS.Util
Imports SW_MTCE_OBJECTS.SecurityService
Imports SW_MTCE_OBJECTS.MaintenanceService
Imports SW_MTCE_OBJECTS.TmtINterfaceProcess

Public Class QueryInterfaceLogsForm
    Implements CCLIDatagridControl
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As ActionForm
    Private context As MaintenanceContext = New MaintenanceContext()
    Private lines As List(Of VMT_INTERFACE_LOGS_VO1) = New List(Of VMT_INTERFACE_LOGS_VO1)()
    Private InterfaceLogs As VMT_INTERFACE_LOGS_VO1
    Private o As VMT_INTERFACE_PROCESS_VO1
    ''' <summary>
    ''' Source of the process id; it must hold an INP_ID column by the time the load routine runs.
    ''' </summary>
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' Set only by LoadDatos when it fails, and cleared by the next activation, so one reload is
    ''' skipped for each error box.
    ''' </summary>
    Private _ErrorShown As Boolean = False

    ''' <summary>
    ''' Row is optional, but if it is Nothing, indexing it in the load routine throws. The message
    ''' box is shown and o stays Nothing, so each later LoadDatos fails on o.INP_ID and shows its
    ''' own error.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Optional Row As DataRow = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        service = New Service()
        Me.ctx = ctx
        Me.action = action
        _Row = Row
        SetResources()
        ' Under Mono an MDI child's Activated can come before its Load, so what Load would set up
        ' (the columns and o) is set up here, before the form is shown.
        CreateEditExpnMarginItemForm_Load(Me, EventArgs.Empty)
    End Sub
    Private Sub CreateObject()

    End Sub
    ''' <summary>
    ''' Activated fires again each time the form regains focus, so the grid is reloaded with
    ''' Initialize = True every time; the constructor has set o.
    ''' </summary>
    Private Sub CreateEditLpnSettingsForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Closing the load error box reactivates the form, so that one activation does not reload.
        If _ErrorShown Then
            _ErrorShown = False
            Exit Sub
        End If
        Try

            Call LoadDatos(True)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
    Private Sub CreateEditExpnMarginItemForm_Load(sender As Object, e As EventArgs)
        Try

            ' SetResources shows this button, so it must be hidden here, after SetResources, for
            ' it to stay hidden.
            BtnSave.Visible = False
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()

            ' o carries only INP_ID, which filters both the page query and the count query in
            ' LoadDatos.
            o = New VMT_INTERFACE_PROCESS_VO1
            o.INP_ID = _Row("INP_ID")
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetResources()
        Text = GetResxMessage("TmtInterfaceLogisTitleFrm")
        LblTitle.Text = GetResxMessage("TmtInterfaceLogisTitleFrm")
        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")
        BtnSave.Visible = True
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try

            ' INL_ID is the only column given TipoOrden.Descendente; the other two columns use
            ' Ascendente.
            CCLDatagridControl1.AgregarColumnas("INL_ID", GetResxMessage("AppCodeLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Entero, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular,, False, False, "A", "I",, False, TorreVo.Controls.CCLBoolean.Falso,, False, False)
            CCLDatagridControl1.AgregarColumnas("INL_INTPROCESS_ID", GetResxMessage("AppIntNameLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Entero, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular,, False, False, "A", "I",, False, TorreVo.Controls.CCLBoolean.Falso,, False, False)
            CCLDatagridControl1.AgregarColumnas("INL_DESCRIPTION", GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Entero, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular,, False, False, "A", "I",, False, TorreVo.Controls.CCLBoolean.Falso,, False, False)

        Catch ex As Exception
            ' A failure while adding columns is rethrown to the load routine, whose catch shows it
            ' in a message box.
            Throw ex
        End Try
    End Sub

    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' The cursor is restored in the Finally block, so it returns to Default whether the
            ' service calls succeed or throw.
            Cursor.Current = Cursors.AppStarting


            ' The page call takes the start record the grid computes from Initialize, the grid's
            ' page size and its current ordering. The count call takes the same filter, so with
            ' INP_ID 7 both receive (7, 0), and the page and its total match.
            Me.CCLDatagridControl1.DataSource(Of VMT_INTERFACE_LOGS_VO1)(service.TmtInterfaceLogsGetList(o.INP_ID, 0,
                                CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                CCLDatagridControl1.CCLOrdenamiento()), service.TmtInterfaceLogsGetListCount(o.INP_ID, 0))

        Catch ex As Exception
            ' The flag is set before the box opens, because closing it reactivates the form and
            ' would otherwise trigger another failing reload.
            _ErrorShown = True
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Initialize is False here, unlike in Activated, so the start record comes from the
            ' grid's current paging state.
            Call LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

End Class
