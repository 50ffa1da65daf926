Imports TorreVo
''' <summary>
''' Search form for units of measure of the signed-in owner. It implements CCLIDatagridControl so
''' the grid can call back for columns, data and buttons.
''' </summary>
Public Class QueryTinUomsForm_Mod
    Implements CCLIDatagridControl

    Private ctx As FensaLia.SecurityContext

    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' The context is kept for the form's lifetime; its Owner supplies both the displayed owner
    ''' name and the OWN_ID every query filters on.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private UomTypes As List(Of TMT_UOM_TYPES_VL)

    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException if the worker is already running, so a
        ' second call is ignored.
        If BackgroundWorker1.IsBusy Then Exit Sub

        ' Start the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and only fetches the two lists, touching no controls. A failure here
    ''' is passed on to RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
            UomTypes = ServiceMaintenance.TmtUomTypesGetCList()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. A Nothing or empty list makes ToArray or SelectedIndex = 0
    ''' throw; the Catch swallows it and the combos keep whatever was bound so far.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Exit Sub
            End If

            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            CmbUomTypes.DataSource = UomTypes.ToArray()
            CmbUomTypes.DisplayMember = "UOT_NAME"
            CmbUomTypes.ValueMember = "UOT_ID"
            CmbUomTypes.SelectedIndex = 0

        Catch
        Finally
            ' Done in Finally; search is re-enabled only when the service calls did not fail.
            BtnSearch.Enabled = e.Error Is Nothing
            Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try
    End Sub


    ''' <summary>
    ''' Función privada que Carga los textos del formulario según el lenguaje seleccionado por el usuario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()
        ' ResXResourceSet.GetString returns Nothing for a missing key, which leaves that caption
        ' empty instead of raising an error.
        Using resxSet As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = resxSet.GetString("TinUomsNameFrm")
            LblTitle.Text = resxSet.GetString("TinUomsTitleQueryLbl")
            BtnSearch.Text = resxSet.GetString("AppSearchBtn")
            GrpSearch.Text = resxSet.GetString("AppSearchBtn")
            LblOwner.Text = resxSet.GetString("TmtOwnersNameLbl")
            LblDescription.Text = resxSet.GetString("TinUomsDescriptionLbl")
            LblState.Text = resxSet.GetString("TinUomsStateLbl")
            LblUomType.Text = resxSet.GetString("TmtUomsTypeLbl")
            LblPathMenu.Text = resxSet.GetString("TinUomsPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Función privada que Carga los valores dinámicos del formulario 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        ' ctx.Owner must be set before load; LoadDatos reads ctx.Owner.OWN_ID as well.
        LbLOwnerValue.Text = ctx.Owner.OWN_NAME
    End Sub

    ''' <summary>
    ''' Función que permite Cargar todos los componentes del formulario tales como título, botones, etiquetas y grillas
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub QueryTinUomsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Search stays disabled until RunWorkerCompleted re-enables it, because LoadDatos
            ' reads the state and unit type combo values that the worker fills.
            BtnSearch.Enabled = False
            ' RunWorkerAsync returns at once, so the steps below run while the two lists are still
            ' loading.
            StartWorker1()
            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que se encarga de cargar los botones personalizados del datagridview.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Función que permite cargar todas las columnas del datagridview
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("UOM_CODE", Util.GetResxMessage("TinUomsCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_DESCRIPTION", Util.GetResxMessage("TinUomsDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, True, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOT_NAME", Util.GetResxMessage("TmtUomsTypeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, True, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_STATE", Util.GetResxMessage("TinUomsStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, True, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            ' The delete handler reads UOM_ID from the selected row, so this column must stay
            ' defined.
            CCLDatagridControl1.AgregarColumnas("UOM_ID", "UOM_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, False, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_OWNER_ID", "UOM_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, False, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_TYPE_ID", "UOM_TYPE_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPlano, True, False, True, TorreVo.Controls.TipoOrden.Ascendente2, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Verdadero, "", False, False, Nothing)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Permite cargar todos los registros de acuerdo a unos filtros de búsqueda en la grilla que es el objeto principal del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim uomCode As String = ""
            Dim uomTypeId As Long = 0
            BtnSearch.Enabled = False

            ' When the selected unit type's value is "0", uomTypeId stays 0 and that 0 is what the
            ' service receives; any other value must parse as a Long, or Long.Parse throws and the
            ' error is shown by the Catch below.
            If CmbUomTypes.SelectedValue <> "0" Then uomTypeId = Long.Parse(CmbUomTypes.SelectedValue)

            ' The page query and the count query take the same owner, description, type and state
            ' arguments, so a filter added to one must be added to the other or the row total will
            ' not match the rows. Initialize is True from the search button, Enter and after add,
            ' edit or delete, and False only from the paging event.
            CCLDatagridControl1.DataSource(Of VIN_UOMS_VO1)(
                ServiceMaintenance.TinUomsGetByFilter(
                    ctx.Owner.OWN_ID,
                    TxtDescription.Text,
                    uomTypeId,
                    CmbState.SelectedValue,
                    CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                    CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                    CCLDatagridControl1.CCLOrdenamiento("")), ServiceMaintenance.TinUomsGetByFilterCount(ctx.Owner.OWN_ID,
                    TxtDescription.Text,
                    uomTypeId,
                    CmbState.SelectedValue))
            ' Edit and delete stay enabled only while the count is above zero; LoadValuesForm also
            ' turns them off at load, so they are never on before a search with results.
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
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que le coloca el enum tipo combobox a los filtros que se van a configurar como tal.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
            '' Dejar vacio
        End Try
    End Sub

    ''' <summary>
    ''' Permite abrir la ventana  CreateEditTinUomsForm_Mod para crear un nuevo registro
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' The grid is reloaded only when the dialog returns OK; cancelling leaves the current
            ' page as it is.
            Dim frm As New CreateEditTinUomsForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If frm.ShowDialog() = DialogResult.OK Then LoadDatos(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Permite abrir la ventana CreateEditTinUomsForm_Mod para editar un nuevo registro
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="CurrentCell"></param>
    ''' <remarks></remarks>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim frm As New CreateEditTinUomsForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If frm.ShowDialog() = DialogResult.OK Then LoadDatos(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Elimina una fila del datagridview cuando se elimina lógicamente el elemento
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="CurrentCell"></param>
    ''' <remarks></remarks>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Using resxSet As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(resxSet.GetString("TinUomsMsgBoxConfirmDeletedAlert"),
                                   resxSet.GetString("TinUomsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    ' The delete runs only when TinUomsEnabledToDeleted returns True for this
                    ' UOM_ID; otherwise the user gets the not-valid message and nothing is
                    ' removed.
                    If ServiceMaintenance.TinUomsEnabledToDeleted(Row.Item("UOM_ID")) Then
                        '' Si cumple las condiciones para ser eliminado
                        ServiceMaintenance.TinUomsDelete(Row.Item("UOM_ID"), ctx.UserName)
                        ' The grid is reloaded before the success message, so it no longer shows
                        ' the deleted row.
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TinUomsMsgBoxSuccessDeletedAlert"),
                            Util.GetResxMessage("AppMessage"),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information,
                            MessageBoxDefaultButton.Button1)
                    Else
                        '' En caso de que no cumpla las condiciones para ser eliminado
                        MessageBox.Show(resxSet.GetString("TinUomsMsgBoxDeletedAlert"),
                                        resxSet.GetString("TinUomsMsgBoxNotValidAlert"),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Any failure from the check, the delete or the reload ends here, after the
            ' confirmation was already given.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Permite cargar todos los registros al seleccionar alguna opción de paginación incluida la primera carga
    ''' </summary>
    ''' <param name="dtgControl"></param>
    ''' <remarks></remarks>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Evento KeyUp en filtros que ejecutan el llamado al procedimiento LoadDatos cuando se detecte que fue oprimida la tecla Enter
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Search_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDescription.KeyUp,
        CmbUomTypes.KeyUp,
        CmbState.KeyUp
        ' Enter in any filter runs the same search as the button, with Initialize True.
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch
            Throw
        End Try
    End Sub
End Class
