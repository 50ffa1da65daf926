' A Windows Forms screen that searches rack types by description and state, shows them in a paged
' grid, and opens add, edit and delete actions from that grid. On load, search is turned off while
' a background worker fetches the state types; the grid columns are set up at the same time. When
' the worker finishes, the state combo is filled and search is turned back on. Every search goes
' through LoadDatos, which sends the filter text and the selected state code to the service and
' also asks for a matching count. After an add, edit or delete succeeds, the grid reloads from its
' start.
Imports TorreVo
Imports TorreVo.CCLDatagridControl
Imports FensaLia

Public Class QueryTlyRackTypesForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Supplied by the caller; it is handed to the create/edit form, and its UserName is recorded
    ''' on deletions.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance serves both the worker thread (state types) and the UI thread (search
    ''' and delete).
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written by DoWork and read by RunWorkerCompleted; it stays Nothing until a fetch succeeds.
    ''' </summary>
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = _ctx
        ' Must follow InitializeComponent, because it sets the text of controls that this call
        ' creates.
        SetResources()
    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a call made while busy is
        ' ignored instead.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' If the fetch throws, StateTypes keeps its previous value (Nothing on first load),
            ' and the error is passed on to the completion handler, which reports it.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs back on the UI thread, so the combo can be bound here. Any failure, including
        ' an empty list rejecting SelectedIndex = 0, is shown to the user, and Finally still re-enables
        ' search.
        Try
            ' Checked first, so a failed fetch never reaches StateTypes.ToArray while StateTypes
            ' is still Nothing.
            If e.Error IsNot Nothing Then Throw e.Error
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            ' SelectedValue then returns the CODE of the chosen state, which LoadDatos sends as
            ' the state filter.
            CmbState.ValueMember = "CODE"
            ' Preselects the first state, so the first search already filters by a state.
            CmbState.SelectedIndex = 0
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        ' The Using block disposes the resource set once the texts are read.
        Using Irs As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Irs.GetString("TlyRackTypesNameFrm")

            'Labels
            LblTitle.Text = Irs.GetString("TlyRackTypesTitleQueryLbl")
            BtnSearch.Text = Irs.GetString("AppSearchBtn")
            GrpSearch.Text = Irs.GetString("AppSearchBtn")
            LblDescription.Text = Irs.GetString("TlyRackTypesDescriptionLbl")
            LblState.Text = Irs.GetString("TlyRackTypesStateLbl")
            LblPathMenu.Text = Irs.GetString("TlyRackTypesPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        ' Edit and delete stay off until a search returns rows (see LoadDatos).
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    Private Sub QueryTlyRackTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search and the wait cursor are restored in RunWorkerCompleted, not here. That
            ' handler is posted back to the UI thread, so it cannot run until this Load handler
            ' returns.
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
    ''' Required by the grid interface; no custom buttons are added.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    ''' <summary>
    ''' Sets up four columns. RCT_CODE sorts ascending and the others sort descending. RCT_ID uses
    ''' its raw name as its header and is the value the delete handler reads from the row.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            '.AgregarColumnas (nombre de la columna, etiqueta, es visible, tipo, tipo de campo, editable, anchofijo, visibleFIJO, ordenable, esLlave, precionActivada, ancho, TipoDeLetra, Decimales, "Mascara", "Eliminada", "LogBorrado", "QuerySQLEditarItems", "ModoInsercionCantidadDefault" 
            CCLDatagridControl1.AgregarColumnas("RCT_CODE", Util.GetResxMessage("TlyRackTypesCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, False)
            CCLDatagridControl1.AgregarColumnas("RCT_DESCRIPTION", Util.GetResxMessage("TlyRackTypesDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 150, TorreVo.Controls.TipoDeLetra.Regular, False)
            CCLDatagridControl1.AgregarColumnas("RCT_STATE", Util.GetResxMessage("TlyRackTypesStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, False)
            CCLDatagridControl1.AgregarColumnas("RCT_ID", "RCT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes two service calls with the same description and state filter: one for the rows of the
    ''' current page, with the grid's start, page size and ordering, and one for the total count.
    ''' Searches and reloads pass True for Initialize; the grid's own query event passes False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim level As String = ""
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            ' If the combo was never bound, for example because the state fetch failed,
            ' SelectedValue is Nothing and is passed as the state filter.
            CCLDatagridControl1.DataSource(Of TLY_RACK_TYPES)(ServiceMaintenance.TlyRackTypesGetByFilter(TxtDescription.Text, CmbState.SelectedValue, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento()),
                                              ServiceMaintenance.TlyRackTypesGetByFilterCount(TxtDescription.Text, CmbState.SelectedValue))

            ' When the filter matches nothing, the total is 0, so edit and delete are turned off
            ' and cannot act on an empty grid.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Runs even when a service call throws, so the form never stays locked with a wait
            ' cursor.
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            ' Opened in create mode with no row; the grid reloads only when the dialog returns OK.
            Dim form_edit As New CreateEditTlyRackTypesForm_Mod( _
                                      ctx, _
                                      CreateEditTlyRackTypesForm_Mod.ActionForm.CREAR, _
                                      Nothing)
            If form_edit.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, _
                                                           ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) _
                                                           Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try

            ' Opened in edit mode on the selected DataRow; a cancelled dialog leaves the grid as
            ' it is.
            Dim form_edit As New CreateEditTlyRackTypesForm_Mod( _
                                     ctx, _
                                     CreateEditTlyRackTypesForm_Mod.ActionForm.EDITAR, _
                                     Row)
            If form_edit.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Me.Cursor = Cursors.WaitCursor
            Using Irs As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(Irs.GetString("TlyRackTypesMsgBoxConfirmDeletedAlert"), Irs.GetString("TlyRackTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' The service decides whether this rack type may be deleted. When it returns
                    ' False, only an error message is shown and nothing is deleted.
                    Dim algunValorEliminado As Boolean = ServiceMaintenance.TlyRackTypesEnabledToDeleted(Row("RCT_ID"))
                    If algunValorEliminado Then
                        ' The deletion is recorded under the current user's name from the security
                        ' context.
                        ServiceMaintenance.TlyRackTypesDelete(Row("RCT_ID"), ctx.UserName)
                        ' Reloads before the success message, so the deleted row is already gone
                        ' from the grid while the message is open.
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TlyRackTypesMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        MessageBox.Show(Irs.GetString("TlyRackTypesMsgBoxDeletedAlert"), Irs.GetString("TlyRackTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the inner exception's message in a plain
            ' message box.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid itself when it needs data, and passes False rather than the True used by
    ''' searches.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the description box and the state combo: Enter in either one runs a new search
    ''' from the start.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' Same search as pressing Enter; LoadDatos handles and reports its own errors.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try

    End Sub


End Class
