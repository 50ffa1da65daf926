' Shows a maximized grid of the interface process fields for the process whose INP_ID is taken
' from the row given to the constructor. The constructor calls the load handler directly to add
' the grid columns and build the query object o. Each activation then reloads the grid from the
' first page through LoadDatos, and the grid's own data requests go through LoadDatos too.
' LoadDatos passes the grid's order, start row and page size to the service. _ErrorShown links a
' failed load to the next activation, so closing the error box does not start the same failing
' load again.
Imports FensaLia

Public Class QueryInterfaceFieldsForm
    Implements TorreVo.CCLIDatagridControl

    Private ctx As SecurityContext
    Private service As IService
    Dim action As Util.ActionForm
    Dim context As New MaintenanceContext
    Dim lines As New List(Of VMT_INTERFACE_LOGS_VO1)
    Dim InterfaceLogs As VMT_INTERFACE_LOGS_VO1
    ''' <summary>
    ''' Query key for LoadDatos, built in the load handler with only INP_ID set from _Row.
    ''' </summary>
    Dim o As VMT_INTERFACE_PROCESS_VO1

    ''' <summary>
    ''' Row chosen by the caller; only its INP_ID column is read.
    ''' </summary>
    Dim _Row As DataRow = Nothing
    ''' <summary>
    ''' Set by LoadDatos when it shows an error and cleared by the next activation, which then skips
    ''' its reload.
    ''' </summary>
    Dim _ErrorShown As Boolean = False

    Public Sub New(ByRef ctx As SecurityContext, Optional Row As DataRow = Nothing)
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

    Private Sub CreateEditLpnSettingsForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Closing the load error box reactivates the form, so that one activation does not reload.
        If _ErrorShown Then
            _ErrorShown = False
            Exit Sub
        End If
        Try
            ' Runs each time the form is activated, so the grid reloads from the first page. The
            ' constructor has already set o.
            LoadDatos(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause; the constructor calls it. LoadColumnas rethrows, so a column error
    ''' skips creating o and is reported by the message box below.
    ''' </summary>
    Private Sub CreateEditExpnMarginItemForm_Load(sender As Object, e As EventArgs)
        Try

            ' Hides the save button even though SetResources showed it, because this runs after
            ' SetResources.
            BtnSave.Visible = False

            LoadColumnas()

            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

            o = New VMT_INTERFACE_PROCESS_VO1
            ' A missing row or INP_ID column makes this line throw, and the catch below reports
            ' it.
            o.INP_ID = _Row("INP_ID")
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtInterfaceFieldsTitleFrm")
        LblTitle.Text = Util.GetResxMessage("TmtInterfaceFieldsTitleFrm")
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        BtnSave.Visible = True
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds no buttons; the body only meets the grid interface.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' The three columns differ only in name, caption, type and seventh argument, which is
            ' True only for rn.
            Me.CCLDatagridControl1.AgregarColumnas("rn", "Linea", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Desactivado, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Null, "", False, False, Nothing)
            Me.CCLDatagridControl1.AgregarColumnas("INPF_INTPROCESS_ID", "INL_INTPROCESS_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Desactivado, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Null, "", False, False, Nothing)
            Me.CCLDatagridControl1.AgregarColumnas("INPF_PROCESSLINES_ID", "INPF_INTPROCESSLINES_ID", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Desactivado, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Null, "", False, False, Nothing)
        Catch ex As Exception
            ' Passes the error up to the load handler, whose message box shows it.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Initialize goes on to CCLPaginacionRegistroInicial. The activation handler passes True and
    ''' the grid's data request passes False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Given to the service, then passed to the grid with the table as its record count.
            Dim Cuantos As Int64 = 0
            Dim DT As DataTable
            Try


                DT = service.GetInterfaceProcessFields(o.INP_ID,
                                                                  Cuantos,
                                                                  Me.CCLDatagridControl1.CCLOrdenamiento(),
                                                                  Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                                  Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros())

                Me.CCLDatagridControl1.DataSource(DT, Cuantos)
            Catch ex As Exception
                ' Set before the box is shown, so the activation that follows its closing skips
                ' the reload.
                _ErrorShown = True
                MessageBox.Show(ex.Message)
                ' Leaves the grid as it was, while the Finally still resets the cursor.
                Exit Sub
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Empty because the grid has no combo box columns to fill.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>
    ''' Raised by the grid when it asks for data. Loading with Initialize False keeps the start row
    ''' from being forced back to the first page.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            Me.LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

End Class
