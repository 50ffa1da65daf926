' Provides a query screen for the picking areas of the current depot, filtered by section, name
' and state. On load the form disables search, starts a background worker that fetches the section
' and state-type lists, and binds those lists to the two combos when the worker completes, which
' re-enables search. The grid control drives paging and sorting through the CCLIDatagridControl
' members. LoadDatos reads the current filter values and asks the maintenance service for one page
' plus a total count. Add, edit and delete events from the grid open the create/edit dialog or
' call the service, then reload the grid.
Imports TorreVo.CCLUtilidades
Imports TorreVo
Imports FensaLia
Imports System.Resources
Imports System.ComponentModel


Public Class QueryTlyPickingAreasForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Supplied by the constructor. Depot.DPT_ID scopes every service query, and UserName is passed
    ''' when a picking area is deleted.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance per form, used from the worker thread in DoWork and from the UI thread
    ''' everywhere else.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
#Region "BackGroundWorker"
    ''' <summary>
    ''' DoWork runs on a pool thread. RunWorkerCompleted is raised back on the UI thread that called
    ''' RunWorkerAsync, so only that handler may touch controls.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Written only by DoWork and read only in RunWorkerCompleted, so the combos are bound only
    ''' after the fetch has finished.
    ''' </summary>
    Private Sections As List(Of TLY_SECTIONS_VL)
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' SetResources must follow InitializeComponent because it writes to controls created there.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException when the worker is already running, so a
    ''' second call while busy is ignored.
    ''' </summary>
    Public Sub StartWorker1()
        ' Si el BackgroundWorker1 está ocupado no hace nada.
        If Me.BackgroundWorker1.IsBusy Then
            Exit Sub
        End If

        ' Run BackgroundWorker1 Asynchronously.
        Me.BackgroundWorker1.RunWorkerAsync()

    End Sub 'StartWorker1

    ''' <summary>
    ''' Fills the two list fields without touching any control, because this code runs off the UI
    ''' thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            ' A failure here reaches RunWorkerCompleted through e.Error, and both lists can stay
            ' Nothing. The combos then stay empty, but Finally still re-enables
            ' search.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            ' Rethrowing keeps the original exception, which the worker then hands to
            ' RunWorkerCompleted as e.Error.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' After any worker error is shown, binding still goes ahead with whichever lists were filled.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then ShowError(e.Error)
            If Sections IsNot Nothing Then CmbSection.DataSource = Sections.ToArray
            ' With these members set, SelectedValue yields the SEC_ID of the chosen section, which
            ' LoadDatos passes as the section filter.
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' On an empty section list no section is selected, and the state combo is still bound.
            If CmbSection.Items.Count > 0 Then CmbSection.SelectedIndex = 0

            ' SelectedValue yields the state CODE, which LoadDatos passes as the state filter.
            If StateTypes IsNot Nothing Then CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            If CmbState.Items.Count > 0 Then CmbState.SelectedIndex = 0
        Catch ex As Exception
            ShowError(ex)
        Finally
            ' Search was disabled in the Load handler and comes back here, even when showing the
            ' error or binding fails.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

#End Region

    Private Sub SetResources()
        Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("TlyPickingAreasNameFrm")
            LblTitle.Text = resx.GetString("TlyPickingAreasTitleQueryLbl")
            BtnSearch.Text = resx.GetString("AppSearchBtn")
            GrpSearch.Text = resx.GetString("AppSearchBtn")
            LblDepot.Text = resx.GetString("TmtDepotNameLbl")
            LblSection.Text = resx.GetString("TlySectionsNameLbl")
            LblName.Text = resx.GetString("TlyPickingAreasNameLbl")
            LblState.Text = resx.GetString("TlyPickingAreasStateLbl")
            LblPathMenu.Text = resx.GetString("TlyPickingAreasPathMenuLbl")

        End Using
    End Sub

    Private Sub LoadValuesForm()
        ' Edit and delete stay off until LoadDatos finds at least one row.
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        LblDepotValue.Text = ctx.Depot.DPT_NAME
    End Sub
    ''' <summary>
    ''' Search is disabled and the wait cursor set before the worker starts, so no query runs
    ''' against unbound combos. Grid columns are defined on the UI thread while the worker runs. Any
    ''' exception here is discarded.
    ''' </summary>
    Private Sub QueryTlyPickingAreasForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
            LoadValuesForm()

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl. This form adds no custom buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' The first argument names the data field and the second is the localized header.
            CCLDatagridControl1.AgregarColumnas("PKA_CODE", Util.GetResxMessage("TlyPickingAreasCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PKA_NAME", Util.GetResxMessage("TlyPickingAreasNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PKA_SECOND_ROUND", Util.GetResxMessage("TlyPickingAreasSecondRoundLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PKA_STATE", Util.GetResxMessage("TlyPickingAreasStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)

            ' PKA_ID and PKA_SECTION_ID differ from the columns above only in the seventh and
            ' eleventh arguments and in using raw names as headers. The delete handler reads
            ' PKA_ID from the row.
            CCLDatagridControl1.AgregarColumnas("PKA_ID", "PKA_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PKA_SECTION_ID", "PKA_SECTION_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLTrue, "", False, False, Nothing)

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize goes to CCLPaginacionRegistroInicial. It is True for a new search or after the
    ''' dialog closes with OK, and False for grid paging and sorting or after a delete. The page
    ''' query and the count query take the same depot, section, name and state filters, so the total
    ''' the pager shows matches the rows it pages through.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            BtnSearch.Enabled = False


            CCLDatagridControl1.DataSource(Of VLY_PICKING_AREAS_VO1)(ServiceMaintenance.TlyPickingAreasGetByFilter(ctx.Depot.DPT_ID, CmbSection.SelectedValue, TxtName.Text, Nothing, CmbState.SelectedValue, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento), ServiceMaintenance.TlyPickingAreasGetByFilterCount(ctx.Depot.DPT_ID, CmbSection.SelectedValue, TxtName.Text, Nothing, CmbState.SelectedValue))

            ' Zero matching rows turns edit and delete off. Any positive total turns them on.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            ShowError(ex)
        Finally
            ' Search is re-enabled on success and on failure.
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Nothing is passed as the row in create mode. An OK result reloads from the first
            ' page so the new area can appear.
            Dim accForm As New CreateEditTlyPickingAreasForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If accForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected DataRow goes to the dialog in edit mode. An OK result reloads from the
            ' first page.
            Dim accForm As New CreateEditTlyPickingAreasForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If accForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(resx.GetString("TlyPickingAreasMsgBoxConfirmDeletedAlert"), resx.GetString("TlySectionsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' The service first reports whether the area may be deleted. Only on True is
                    ' the delete performed, recorded with the user's name. Otherwise a not-valid
                    ' message is shown and nothing changes.
                    Dim deleted As Boolean = ServiceMaintenance.TlyPickingAreasEnabledToDeleted(CLng(Row("PKA_ID")))
                    If deleted Then
                        ServiceMaintenance.TlyPickingAreasDelete(CLng(Row("PKA_ID")), ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TlyPickingAreasMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' False keeps the grid's current paging position after the row is removed.
                        LoadDatos(False)
                    Else
                        MessageBox.Show(resx.GetString("TlyPickingAreasMsgBoxDeletedAlert"), resx.GetString("TlySectionMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Errors are shown with the inner exception message rather than through ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid for paging and sorting. False keeps the current position instead of
    ''' restarting at the first page.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the name box or either combo starts a new search from the first page, the
    ''' same as the search button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, CmbSection.KeyUp, CmbState.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' Starts a new search from the first page. LoadDatos shows its own errors, and anything else
    ''' is discarded here.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
        End Try
    End Sub
End Class
