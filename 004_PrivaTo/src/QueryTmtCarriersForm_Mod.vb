' Lets a user search the carriers of the logged-in owner and manage them from a paged grid. On
' load, search and the grid's edit/delete buttons are disabled, the grid columns are defined, and
' a background worker fetches the state types; when it finishes, the state combo is filled and
' search is re-enabled. Each search reads the name, UID, contact and selected state, then asks the
' maintenance service for one page of rows plus a total count and hands both to the grid. The
' grid's add, edit, delete and paging events all end by calling the same LoadDatos routine to
' refresh the rows.
Imports System.ComponentModel
Imports System.Resources
Public Class QueryTmtCarriersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Security context received from the caller. Its Owner.OWN_ID scopes both search calls, its
    ''' UserName is sent with a delete, and the context itself is forwarded to the create/edit
    ''' dialog.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' The same service instance is used from the worker thread (TlyStateTypes) and from the UI
    ''' thread (search, count and delete calls).
    ''' </summary>
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Dim Customer As TMT_CUSTOMERS


    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes captions into
    ''' the controls that InitializeComponent creates.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
        Customer = New TMT_CUSTOMERS
    End Sub


    '----Setting simple worker --- 
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    'Carga los datos del formulario
    Public Sub StartWorker1()
        ' RunWorkerAsync raises InvalidOperationException when the worker is already running, so a
        ' second call while it is busy is simply ignored.
        If BackgroundWorker1.IsBusy = True Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub


    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread only in RunWorkerCompleted.
    ''' It stays Nothing when the fetch fails, and the completion handler tests for that.
    ''' </summary>
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' An exception here does not reach the UI directly: BackgroundWorker captures it and
            ' hands it to RunWorkerCompleted through e.Error.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' After the error is shown, execution continues. StateTypes is then still Nothing, so
            ' the combo is left unbound, and the Finally block still re-enables searching.
            If e.Error IsNot Nothing Then TorreVo.CCLUtilidades.ShowError(e.Error)
            If StateTypes IsNot Nothing Then
                ' The combo is bound to an array snapshot of the list. DisplayMember and
                ' ValueMember must match property names on TLY_STATE_TYPES_VL, and the CODE value
                ' is what LoadDatos later sends as the state filter.
                CmbState.DataSource = StateTypes.ToArray
                CmbState.DisplayMember = "DESCRIPTION"
                CmbState.ValueMember = "CODE"
                ' Preselecting the first entry means the first search already filters on that
                ' state's CODE rather than sending Nothing.
                CmbState.SelectedIndex = 0
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Search was disabled in the Load handler. Re-enabling it here means the user cannot
            ' search until the state list has arrived or failed, and this also gates the Enter-key
            ' search in Search_KeyUp.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        ' Captions come from the language resource file. The Using block disposes the resource set
        ' once every label is set. GrpSearch reuses the search button's key rather than a key of
        ' its own.
        Using otherResourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Text = otherResourceSet.GetString("TmtCarriersNameFrm")

            LblTitle.Text = otherResourceSet.GetString("TmtCarriersTitleQueryLbl")
            BtnSearch.Text = otherResourceSet.GetString("AppSearchBtn")
            GrpSearch.Text = otherResourceSet.GetString("AppSearchBtn")
            LblOwner.Text = otherResourceSet.GetString("TmtOwnerLbl")
            LblName.Text = otherResourceSet.GetString("TmtCarrierNameLbl")
            LblContact.Text = otherResourceSet.GetString("TmtCarriersContactLbl")
            LblUid.Text = otherResourceSet.GetString("TmtCarriersUidLbl")
            LblState.Text = otherResourceSet.GetString("TmtCarriersStateLbl")
            LblPathMenu.Text = otherResourceSet.GetString("TmtCarriersPathMenuLbl")
        End Using
    End Sub
    ''' <summary>
    ''' Rutina que carga los datos iniciales del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadValuesForm()
        ' Edit and delete stay off until a search returns at least one row; LoadDatos switches
        ' them on or off from the row count.
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub


    ''' <summary>
    ''' The worker starts before the columns are built. Its completion event is posted to the UI
    ''' thread, so it cannot fill the combo until this handler has returned, and by then the columns
    ''' are already defined.
    ''' </summary>
    Private Sub QueryTmtCarriersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            LoadValuesForm()
            StartWorker1()
            LoadColumnas()

            ' ''Detalle de columnas pertenecientes a un ComboBox
            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

        Catch ex As Exception
            Throw
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Rutina que carga botones personalizados dentro del datagrid
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception
        End Try
    End Sub
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' Visible columns come first. The seventh and eleventh arguments are True here and
            ' False in the hidden block below. Only CRR_UID gets an ascending sort, and CRR_NAME
            ' is wider (150 against 80). Field names must match the properties of VMT_CARRIERS_VO1
            ' so that the grid can fill them.
            CCLDatagridControl1.AgregarColumnas("CRR_UID", Util.GetResxMessage("TmtCarriersUidLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.ASC, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_NAME", Util.GetResxMessage("TmtCarrierNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 150, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_CONTACT", Util.GetResxMessage("TmtCarriersContactLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CIT_NAME", Util.GetResxMessage("TmtCustomersCityLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_ADDRESS", Util.GetResxMessage("TmtCarriersAddressLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_PHONE", Util.GetResxMessage("TmtCarriersPhoneLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_EMAIL", Util.GetResxMessage("TmtCarriersEmailLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_STATE", Util.GetResxMessage("TmtCarriersStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, True, True, TorreVo.Controls.TipoOrden.NONE, True, True, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)

            'OCULTAS
            CCLDatagridControl1.AgregarColumnas("CIT_CODE", "CIT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CIT_STATE", "CIT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_CODE", "COU_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_ID", "COU_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_NAME", "COU_NAME", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_STATE", "COU_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            ' Hidden columns still carry data into each DataRow. CRR_ID is the key the delete
            ' handler reads with Row("CRR_ID"), and the whole row is handed to the edit dialog.
            CCLDatagridControl1.AgregarColumnas("CRR_ID", "CRR_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_CITY_ID", "CRR_CITY_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRR_OWNER_ID", "CRR_OWNER_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_CODE", "DEP_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_ID", "DEP_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_NAME", "DEP_NAME", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_STATE", "DEP_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas("OWN_ADDRESS", "OWN_ADDRESS", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_NAME", "OWN_NAME", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_PCL", "OWN_PCL", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_UID", "OWN_UID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TEXTO, True, False, True, TorreVo.Controls.TipoOrden.NONE, True, False, 80, TorreVo.Controls.TipoDeLetra.TAMANO_10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NO, "", False, False, Nothing)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Loads one page of carriers matching the filters. Initialize is passed to the grid's paging
    ''' call to get the starting record: new searches and reloads after add or edit pass True, while
    ''' grid paging requests and reloads after a delete pass False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim carrierName As String = ""
            Dim carrierUid As String = ""
            Dim carrierContact As String = ""
            Dim carrierState As String = ""

            ' Disabling search blocks repeat clicks and Enter presses while the query runs; the
            ' Finally block turns it back on.
            BtnSearch.Enabled = False
            carrierName = TxtName.Text
            carrierUid = TxtUid.Text
            carrierContact = TxtContact.Text
            ' CStr of an empty selection gives Nothing, which is what reaches the service when the
            ' combo was never bound.
            carrierState = CStr(CmbState.SelectedValue)

            ' Two service calls receive identical filters, so the total count agrees with the
            ' paged rows. The first returns one page (start record, page size, ordering); the
            ' second returns the full match count used for paging. The filter order is name,
            ' contact, UID, state, which differs from the order the variables are declared in.
            CCLDatagridControl1.DataSource(Of VMT_CARRIERS_VO1)(ServiceMaintenance.TmtCarriersGetByFilter(ctx.Owner.OWN_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                   CCLDatagridControl1.CCLOrdenamiento(String.Empty), carrierName, carrierContact, carrierUid, carrierState), ServiceMaintenance.TmtCarriersGetCountByFilter(ctx.Owner.OWN_ID, carrierName, carrierContact, carrierUid, carrierState))

            ' The count passed above drives the buttons. For example, a filter that matches no
            ' carrier gives 0, so edit and delete are disabled and there is no row to act on.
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
            ' Runs on success and on failure, so a service error never leaves search permanently
            ' disabled.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try


        Catch ex As Exception
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Passing Nothing as the row puts the shared create/edit dialog in create mode. The
            ' grid reloads from the start only on OK; a cancel leaves the current page untouched.
            Using formularioEditar As New CreateEditTmtCarriersForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)

                If formularioEditar.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected DataRow, including its hidden columns, is given to the dialog in edit
            ' mode, and a reload follows only when the dialog returns OK.
            Using formularioEditar As New CreateEditTmtCarriersForm_Mod(ctx, Util.ActionForm.EDITAR, Row)

                If formularioEditar.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try

            Using resxset As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' The user must confirm before anything is sent to the service, with Yes as the
                ' default button.
                If MessageBox.Show(resxset.GetString("TmtCarriersMsgBoxConfirmDeletedAlert"), resxset.GetString("TmtCarriersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    ' Validar que los registros asociados en otras tablas no estén en estado HABILITADO, si alguno de los registros en otras tablas estan HABILITADOS no se puede eliminar el registro

                    If ServiceMaintenance.TmtCarriersEnabledToDeleted(CLng(Row("CRR_ID"))) Then
                        ' The delete runs only when the service check returns True. It uses the
                        ' hidden CRR_ID value and sends the current user name with the request.
                        ServiceMaintenance.TmtCarriersDelete(CLng(Row("CRR_ID")), ctx.UserName)

                        MessageBox.Show(Util.GetResxMessage("TmtCarriersMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                       MessageBoxDefaultButton.Button1)

                        ' Reloading with False keeps the grid's current paging position rather
                        ' than jumping back to the first page.
                        LoadDatos(False)
                    Else
                        ' The service check refused the delete, so nothing is deleted and the user
                        ' sees why.
                        MessageBox.Show(resxset.GetString("TmtCarriersMsgBoxDeletedAlert"), resxset.GetString("TmtCarriersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Errors in this handler go to a plain message box built from the inner exception's
            ' message, unlike the other handlers, which use ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Raised by the grid itself, for example when it pages or sorts. False keeps its
            ' current position instead of restarting from the first record.
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtUid.KeyUp, TxtContact.KeyUp, CmbState.KeyUp
        ' Enter in any of the four filter controls runs a fresh search, but only while BtnSearch
        ' is enabled. That blocks searches during the initial state load and during a running
        ' query.
        If e.KeyCode.Equals(Keys.Enter) AndAlso BtnSearch.Enabled Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Same path as pressing Enter: a new search from the first page.
            LoadDatos(True)
        Catch ex As Exception
        End Try
    End Sub
End Class
