' Provides a maximised search screen over restriction attributes, with filters for name, alias,
' object, data type, state and queryable flag, and a paged grid whose add, edit and delete events
' open a child form or call the service. On load, a BackgroundWorker fetches the data-type, state
' and task-type lists off the UI thread while the grid columns are defined. When the worker
' completes, the combo boxes are bound, search is enabled and FlatLoad is set. After that,
' changing the task type reloads the object combo. Each search, grid page request or successful
' child-form edit ends in LoadDatos, which queries one page of rows and the total count using the
' same filter values.
Imports SW_MTCE_OBJECTS.interfaces

Public Class QueryTmtRestAttributesForm_Mod
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Set to True only when the worker finishes. Until then, task-type selection changes clear the
    ''' object combo instead of querying objects for the selected task type.
    ''' </summary>
    Private FlatLoad As Boolean
    ''' <summary>
    ''' Kept from the constructor so the create and edit forms receive it, and so a delete is
    ''' recorded under its UserName.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim Service As IService = New Service

    ''' <summary>
    ''' Labels are filled from the resource file after InitializeComponent has created the controls;
    ''' the data lists are loaded later, in the Load handler.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        ' Every caption comes from the resource set keyed by name. The group box reuses the search
        ' button's key, so both show the same text.
        Using resxSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resxSet.GetString("TmtRestAttributesNameFrm")
            LblTitle.Text = resxSet.GetString("TmtRestAttributesTitleQueryLbl")
            BtnSearch.Text = resxSet.GetString("AppSearchBtn")
            GrpSearch.Text = resxSet.GetString("AppSearchBtn")
            LblName.Text = resxSet.GetString("TmtRestAttributesNameLbl")
            LblAlias.Text = resxSet.GetString("TmtRestAttributesAliasLbl")
            LblObject.Text = resxSet.GetString("TmtRestObjectNameLbl")
            LblDataType.Text = resxSet.GetString("TmtRestDataTypeNameLbl")
            LblState.Text = resxSet.GetString("TmtRestAttributesStateLbl")
            LblDescription.Text = resxSet.GetString("TmtRestAttributesDescriptionLbl")
            LblQueryable.Text = resxSet.GetString("TmtRestAttributesQueryableLbl")
            ChkQuery.Text = resxSet.GetString("TmtRestAttributesQueryableYesLbl")
            LblTask.Text = resxSet.GetString("TlyTaskTypeNameLbl")
            LblPathMenu.Text = resxSet.GetString("TmtRestAttributesPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' The four lists below are shared between the worker's DoWork, which fills them, and
    ''' RunWorkerCompleted, which binds them. Objects is filled separately, whenever the task type
    ''' changes.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    Dim StateTypes As List(Of ComboItemDto)
    Dim Objects As List(Of TMT_RESTRICTION_OBJECTS)
    Dim DataTypes As List(Of TMT_RESTRICTION_DATATYPES)
    Dim TaskTypes As List(Of TMT_TASK_TYPES)

    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is still running, so a
        ' second call during a load does nothing.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread and only fetches data; it does not touch controls.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            DataTypes = Service.TmtRestDataTypesGetCList()
            StateTypes = Service.TlyStateTypes()
            TaskTypes = Service.TmtTaskTypesGetByCList()
        Catch ex As Exception
            ' The rethrown exception is captured by the BackgroundWorker and delivered as e.Error
            ' to RunWorkerCompleted instead of crashing the form.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the thread that started the worker (the UI thread here), so it can bind controls.
    ''' If DoWork failed, the lists it should have filled are Nothing and the first ToArray throws,
    ''' which lands in the Catch below.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            CmbDataType.DataSource = DataTypes.ToArray()
            CmbDataType.DisplayMember = "RDT_ALIAS"
            CmbDataType.ValueMember = "RDT_ID"
            ' Throws ArgumentOutOfRangeException if the service returned an empty list; that
            ' exception is also reported by the Catch.
            CmbDataType.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            CmbTypeTask.DataSource = TaskTypes.ToArray()
            CmbTypeTask.DisplayMember = "TTT_NAME"
            CmbTypeTask.ValueMember = "TTT_ID"
            CmbTypeTask.SelectedIndex = 0

        Catch ex As Exception
            ' Prefers the worker's own error. For example, if DataTypes failed to load, the
            ' message shown is the service failure rather than the NullReferenceException raised
            ' while binding.
            TorreVo.CCLUtilidades.ShowError(If(e.Error IsNot Nothing, e.Error.Message, ex.Message))
        Finally
            ' Runs whether binding succeeded or not, so search is always re-enabled and FlatLoad
            ' opened once the initial load ends.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            ' Set last, after every combo is bound, so the SelectedIndexChanged events raised
            ' while binding CmbTypeTask take the clearing branch instead of the object query.
            FlatLoad = True
            TxtName.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Edit and delete stay disabled until a search returns rows; see the row-count check in
    ''' LoadDatos.
    ''' </summary>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
        FlatLoad = False
    End Sub

    Private Sub QueryTmtRestAttributesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Disabled until RunWorkerCompleted finishes binding the filter combos that LoadDatos
            ' reads.
            BtnSearch.Enabled = False
            Call LoadValuesForm()
            ' Returns at once because the load is asynchronous. The column setup below runs while
            ' the lists are still being fetched.
            Call StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()

        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; this form adds no extra buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call registers one grid column by field name, header text, type and display options.
    ''' The first eleven columns have translated headers. The rest use the field name as header and
    ''' pass False in the seventh and eleventh arguments. They carry ids and other fields that the
    ''' edit form can read from the selected DataRow.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("RSA_NAME", Util.GetResxMessage("TmtRestAttributesNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLNormal, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_ALIAS", Util.GetResxMessage("TmtRestAttributesAliasLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 150, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_DESCRIPTION", Util.GetResxMessage("TmtRestAttributesDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_QUERYABLE", Util.GetResxMessage("TmtRestAttributesQueryableLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_STATE", Util.GetResxMessage("TmtRestAttributesStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSO_NAME", Util.GetResxMessage("TmtRestObjectNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSO_ALIAS", Util.GetResxMessage("TmtRestObjectAliasLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("TmtTaskTypeNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RDT_NAME", Util.GetResxMessage("TmtRestDataTypeNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RDT_ALIAS", Util.GetResxMessage("TmtRestDataTypeAliasLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RDT_QUOTE", Util.GetResxMessage("TmtRestDataTypeQuoteLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, True, True, TorreVo.Controls.TipoOrden.CCLInverso, True, True, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_DATA_TYPE_ID", "RSA_DATA_TYPE_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_ID", "RSA_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSA_OBJECT_ID", "RSA_OBJECT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSO_ALIAS", "RSO_ALIAS", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSO_DESCRIPTION", "RSO_DESCRIPTION", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RSO_STATE", "RSO_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_ID", "TTT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_STATE", "TTT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBox, True, False, True, TorreVo.Controls.TipoOrden.CCLInverso, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNinguno, "", False, False, Nothing)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to CCLPaginacionRegistroInicial. A new search or a reload after add,
    ''' edit or delete passes True. The grid's own data request passes False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            ' Empty strings and zero ids are the "no filter" values sent to the service. EID is
            ' never assigned here, so it is always sent empty.
            Dim NameFilter As String = ""
            Dim AKA As String = ""
            Dim EID As String = ""
            Dim STA As String = ""
            Dim QUE As String = ""
            Dim Object_ID As Long = 0
            Dim DataType_ID As Long = 0
            BtnSearch.Enabled = False
            NameFilter = TxtName.Text
            AKA = TxtAlias.Text
            ' A checked box sends "Y". An unchecked box sends an empty string, which is the same
            ' no-filter value used for the other text fields.
            QUE = IIf(ChkQuery.Checked, "Y", "")

            ' Combo items whose value is "0" mean no restriction. For example, choosing the "0"
            ' state leaves STA empty, while choosing a state with value "A" sends "A".
            If (CmbState.SelectedValue <> "0") Then STA = CmbState.SelectedValue
            If (CmbObject.SelectedValue <> "0") Then Object_ID = CmbObject.SelectedValue
            If (CmbDataType.SelectedValue <> "0") Then DataType_ID = CmbDataType.SelectedValue

            ' The page query and the count query receive identical filter arguments, so the total
            ' used for paging matches the rows being paged. Start row, page size and sort order
            ' come from the grid control.
            CCLDatagridControl1.DataSource(Of VMT_REST_ATTRIBUTES_VO1)(
                Service.TmtRestAttributesGetByFilter(
                CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento(), NameFilter, AKA, Object_ID, DataType_ID, STA, EID, QUE),
                Service.TmtRestAttributesGetCountByFilter(NameFilter, AKA, Object_ID, DataType_ID, STA, EID, QUE))

            ' With a total of zero there is no row to act on, so edit and delete are switched off.
            ' Any positive estimate switches them back on.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            ' Errors here are reported with a plain message box, and the Finally block still
            ' re-enables search.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; no column on this form needs combo-box details.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            ' Nothing is passed as the row because a create starts from an empty record.
            Dim FRM As New CreateEditTmtRestAttributesForm_Mod(ctx, Util.ActionForm.CREATE, Nothing)

            ' The grid is reloaded from the first page only when the child form returns OK. A
            ' cancelled dialog leaves the current page untouched.
            If FRM.ShowDialog = DialogResult.OK Then LoadDatos(True)
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            FRM.Dispose()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The selected grid row, including the id columns, is handed to the child form to populate the
    ''' edit.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try

            Dim FRM As New CreateEditTmtRestAttributesForm_Mod(ctx, Util.ActionForm.Edit, Row)

            If FRM.ShowDialog = DialogResult.OK Then LoadDatos(True)
            FRM.Dispose()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Using resxSet As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                ' Nothing happens unless the user answers Yes to the confirmation.
                If MessageBox.Show(resxSet.GetString("TmtRestAttributesMsgBoxConfirmDeletedAlert"), resxSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' The service is asked first whether this RSA_ID may be deleted. If not, an
                    ' error message is shown and no delete is attempted.
                    If Service.TmtRestAttributesEnabledToDeleted(Row("RSA_ID")) Then

                        ' The delete is recorded with the current user's name from the security
                        ' context, then a confirmation is shown and the grid is reloaded from the
                        ' first page.
                        Service.TmtRestAttributesDelete(Row("RSA_ID"), ctx.UserName)
                        MessageBox.Show(resxSet.GetString("TmtRestAttributesDeletedAlert"), resxSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LoadDatos(True)

                    Else
                        MessageBox.Show(resxSet.GetString("TmtRestAttributesMsgBoxDeletedAlert"), resxSet.GetString("TmtRestAttributesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid when it needs data again. Passing False lets CCLPaginacionRegistroInicial
    ''' decide the start row without forcing a restart.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in any listed filter field starts a fresh search, the same as clicking the
    ''' search button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtDescription.KeyUp, TxtAlias.KeyUp, CmbObject.KeyUp, CmbDataType.KeyUp, CmbState.KeyUp, CmbTypeTask.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' LoadDatos handles its own exceptions and re-enables the button in its Finally, so
            ' this Catch only guards the call itself.
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cascades the task-type choice into the object combo. Before FlatLoad is set, or when no
    ''' value is selected, the object combo is emptied instead.
    ''' </summary>
    Private Sub CmbTypeTask_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTypeTask.SelectedIndexChanged
        Try
            If CmbTypeTask.SelectedValue IsNot Nothing AndAlso FlatLoad = True Then
                ' The object list is fetched for the selected task type on every change, replacing
                ' the previous list.
                Objects = Service.TmtRestrictionObjectsGetCList(CmbTypeTask.SelectedValue)
                CmbObject.DataSource = Objects.ToArray()
                CmbObject.DisplayMember = "RSO_ALIAS"
                CmbObject.ValueMember = "RSO_ID"
                ' An empty object list is left with no selection.
                If Objects.Count > 0 Then CmbObject.SelectedIndex = 0
            Else
                ' After clearing, CmbObject.SelectedValue is Nothing, so LoadDatos sends no object
                ' filter.
                CleanList(1)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Level picks which dependent list to reset; only 1, the object combo, is handled, and any
    ''' other value changes nothing.
    ''' </summary>
    Private Sub CleanList(ByVal Level As Int64)
        Select Case Level
            Case 1
                ' DataSource must be released before Items.Clear, because a bound ComboBox rejects
                ' direct changes to its Items collection.
                Me.CmbObject.DataSource = Nothing
                Me.CmbObject.Items.Clear()
                Me.CmbObject.Text = ""
        End Select
    End Sub

End Class
