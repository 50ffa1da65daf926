' Queries inbound types for the owner and depot in the security context and shows them in a paged
' grid, with add, edit and delete actions. On load, search is disabled, the context labels are
' filled, a background worker fetches state types, and the grid columns are registered. When the
' worker completes, it binds the state combo and re-enables search. The search button, Enter in
' the filter fields and the grid's query event all go through LoadDatos, which sends the
' description, the selected state code, the owner and depot ids and the grid's paging and ordering
' to the service. Add and edit open a modal dialog and reload from the first page on OK. Delete is
' confirmed, checked with the service, then performed.
Imports System.ComponentModel
Imports System.Resources
Imports TorreVo
Imports FensaLia

Public Class QueryTmtInboundTypesForm_Mod
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Security context handed in by the caller; its Owner and Depot give the label names and the
    ''' ids passed to every query, and UserName is sent with deletes.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance serves both the worker thread (state types) and the UI thread (queries,
    ''' deletes).
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Declared WithEvents so the DoWork and RunWorkerCompleted handlers below bind through
    ''' Handles.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' SetResources must follow InitializeComponent, because it writes to controls that only exist
    ''' after it.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
    End Sub
    ''' <summary>
    ''' Returns at once while a fetch is running, since RunWorkerAsync on a busy BackgroundWorker
    ''' throws InvalidOperationException.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread. A failed fetch is passed on to RunWorkerCompleted as
            ' e.Error, which reports it, and its Finally still re-enables search.
            StateTypes = Me.ServiceMaintenance.TlyStateTypes
        Catch
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs once the fetch ends, back on the thread that started the worker (the UI thread from
    ''' Load), so it may touch controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Exit Sub still runs the Finally, so search is enabled with the combo unbound;
            ' CmbState.SelectedValue is then Nothing and LoadDatos sends Nothing as the state.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                Exit Sub
            End If
            ' DisplayMember shows DESCRIPTION while ValueMember makes SelectedValue the CODE,
            ' which is what LoadDatos passes as the state filter.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Preselecting the first entry means SelectedValue already holds a code before the
            ' first search.
            CmbState.SelectedIndex = 0
        Catch ex As Exception
            Throw
        Finally
            ' Search stays disabled from Load until here, so no query can run before the state
            ' combo is bound or has failed.
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Reads localized texts from langFile; the Using block disposes the resource set. The search
    ''' group box reuses the search button's text.
    ''' </summary>
    Private Sub SetResources()
        Using myResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = myResourceSet.GetString("TmtInboundTypesNameFrm")
            LblTitle.Text = myResourceSet.GetString("TmtInboundTypesTitleQueryLbl")

            Me.BtnSearch.Text = myResourceSet.GetString("AppSearchBtn")
            Me.GrpSearch.Text = myResourceSet.GetString("AppSearchBtn")

            LblOwner.Text = myResourceSet.GetString("TmtOwnerNameLbl")
            LblDepot.Text = myResourceSet.GetString("TmtDepotNameLbl")

            LblDescription.Text = myResourceSet.GetString("TmtInboundTypesDescriptionLbl")
            LblState.Text = myResourceSet.GetString("TmtInboundTypesStateLbl")

            LblPathMenu.Text = myResourceSet.GetString("TmtInboundTypesPathMenuLbl")
        End Using
    End Sub
    ''' <summary>
    ''' Edit and delete stay disabled until a search returns at least one row, as LoadDatos then
    ''' decides.
    ''' </summary>
    Private Sub LoadValuesForm()
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        LblDepotValue.Text = ctx.Depot.DPT_NAME
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    ''' <summary>
    ''' The disabling and wait cursor come before StartWorker1, and the columns are registered while
    ''' the worker is fetching, so the grid is ready before the first LoadDatos can run.
    ''' </summary>
    Private Sub QueryTmtInboundTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '------------------------------------------------
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
            '------------------------------------------------
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Left empty; it exists to satisfy CCLIDatagridControl.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub
    ''' <summary>
    ''' Each call registers a column by the field name that the result rows carry. The first four
    ''' headers come from resources, the rest are literal. IBT_ID must stay registered because
    ''' delete reads Row("IBT_ID") from the grid row.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("IBT_CODE", Util.GetResxMessage("TmtInboundTypesCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Ascending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_DESCRIPTION", Util.GetResxMessage("TmtInboundTypesNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("QST_NAME", Util.GetResxMessage("AppQaStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_STATE", Util.GetResxMessage("TmtInboundTypesStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("IBT_CREATED_DATE", "Fecha de Creación", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.DateColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 130, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_EXPIRY_DATE", "Fecha de Caducidad", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.DateColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 130, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_LOT", "Lote", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.DateColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 50, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_SERIAL", "Serial", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.DateColumn, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, False, 50, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("IBT_ID", "IBT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.Descending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("IBT_DEFAULT_QA_STATE_ID", "IBT_DEFAULT_QA_STATE_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.Descending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Initialize goes to CCLPaginacionRegistroInicial: True restarts at the first record, as the
    ''' search button, Enter and the dialogs use, while False keeps the grid's current position for
    ''' its own query event. The page query and the count query take the same four filters, so the
    ''' pager total matches the rows.
    ''' </summary>
    Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim sDescription As String = ""
            Dim sState As String = ""

            Me.BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            sDescription = Me.TxtDescription.Text
            ' Holds the CODE of the chosen state, or Nothing if the combo was never bound.
            sState = CmbState.SelectedValue

            Me.CCLDatagridControl1.DataSource(Of VMT_INBOUND_TYPES_VO1)(Me.ServiceMaintenance.TmtInboundTypesGetByFilter(sDescription, sState, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), Me.ServiceMaintenance.TmtInboundTypesGetByFilterCount(sDescription, sState, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID))
            ' With a total of 0, edit and delete are switched off again so they cannot act on a
            ' stale or empty row.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                Me.CCLDatagridControl1.CCLBotonEditar.Enabled = True
                Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
                Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' The Finally resets the cursor and re-enables search even when a query throws and its
            ' error has been shown.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Left empty; it exists to satisfy CCLIDatagridControl.
    ''' </summary>
    Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox


    End Sub
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode gets no row. The grid reloads from the first page only when the dialog
            ' returns OK, so a cancelled dialog leaves the current page as it is.
            Using Formulario As New CreateEditTmtInboundTypesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
                If Formulario.ShowDialog() = DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode gets the grid's selected DataRow for the dialog to prefill and save.
            Using Formulario As New CreateEditTmtInboundTypesForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
                If Formulario.ShowDialog() = DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletion takes two service calls. TmtInboundTypesEnabledToDeleted first says whether IBT_ID
    ''' may be deleted, and only on True is TmtInboundTypesDelete called with the user name. The
    ''' grid then reloads from the first page before the success message. Any exception is shown
    ''' through Util.GetInnerExceptionMessage2, and the Finally always restores the cursor.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Dim Actualizacion As Boolean
            Me.Cursor = Cursors.WaitCursor
            ' This set supplies the confirm and refusal texts; the success text comes through
            ' Util.GetResxMessage instead.
            Using res = New ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(res.GetString("TmtInboundTypesMsgBoxConfirmDeletedAlert"), res.GetString("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Actualizacion = Me.ServiceMaintenance.TmtInboundTypesEnabledToDeleted(CLng(Row("IBT_ID")))

                    If Actualizacion = True Then
                        Me.ServiceMaintenance.TmtInboundTypesDelete(CLng(Row("IBT_ID")), ctx.UserName)
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TmtInboundTypesMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        MessageBox.Show(res.GetString("TmtInboundTypesMsgBoxDeletedAlert"), res.GetString("TmtInboundTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Passing False keeps the grid's current paging position instead of restarting it.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both filter controls, so Enter in either starts a new search from the
    ''' first record.
    ''' </summary>
    Private Sub TxtName_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtDescription.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub
    ''' <summary>
    ''' Any exception escaping LoadDatos is swallowed here. LoadDatos already shows its own errors.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Written by DoWork on the worker thread and read by RunWorkerCompleted, which only runs after
    ''' DoWork has finished.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

End Class
