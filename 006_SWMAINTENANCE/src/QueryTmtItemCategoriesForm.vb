''' <summary>
''' Shows a searchable, paged grid of item categories for the owner and depot held in the security
''' context, and lets the user add, edit and delete them. The constructor keeps the context,
''' translates the labels and fills the root combo. The Load event disables edit and delete and
''' defines the grid columns. LoadDatos then uses the text boxes and the root combo to fetch one
''' page plus a total count from the service. Add and edit open a create/edit form whose closing
''' reloads the grid, and delete asks for confirmation, calls the service and reloads.
''' </summary>
Public Class QueryTmtItemCategoriesForm
    Implements TorreVo.CCLIDatagridControl

#Region " Variables privadas "
    ''' <summary>
    ''' Set once in the constructor; its Owner and Depot ids scope the combo load, every list and
    ''' count query, and its UserName is sent with each delete.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created when the form instance is built, so it exists before the constructor body runs and
    ''' is shared by the combo load, the queries and the delete.
    ''' </summary>
    Private service As IService = New Service
#End Region

#Region " Constructor de la clase "
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ' ctx is assigned before LoadComboBox runs, which is required because LoadComboBox reads
        ' ctx.Owner and ctx.Depot.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        SetResources()
        LoadComboBox()
    End Sub


#End Region


#Region " Métodos privados "

    ''' <summary>
    ''' Realiza la traducción al idioma seleccionado por el usuario
    ''' leyendo los valores para cada objeto almacenado en el archivo
    ''' de resource
    ''' </summary>
    Private Sub SetResources()
        ' The Using block disposes the resource set once every label has been translated.
        Using objResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)

            'Query
            Me.Text = objResourceSet.GetString("TmtItemCategoriesNameFrm")
            LblTitle.Text = objResourceSet.GetString("TmtItemCategoriesTitleQueryLbl")
            BtnSearch.Text = objResourceSet.GetString("AppSearchBtn")
            ' The group box reuses the search button's resource key, so both always show the same
            ' text.
            GrpSearch.Text = objResourceSet.GetString("AppSearchBtn")
            LblCode.Text = objResourceSet.GetString("AppCodeLbl")
            LblName.Text = objResourceSet.GetString("AppNameLbl")
            LblDescription.Text = objResourceSet.GetString("AppDescriptionLbl")
            LblRootId.Text = objResourceSet.GetString("AppRootLbl")
            LblPathMenu.Text = objResourceSet.GetString("TmtItemCategoriesPathMenuLbl")
        End Using
    End Sub


    Private Sub LoadComboBox()
        Try
            ' A placeholder entry named "-" with id 0 goes first, so the combo starts with no real
            ' root selected.
            Dim lst As New List(Of VMT_ITEM_CATEGORIES_VO2)
            Dim obj As New VMT_ITEM_CATEGORIES_VO2
            obj.ITC_NAME = "-"
            obj.ITC_ID = 0

            lst.Add(obj)
            ' Roots for the context's owner and depot are appended after the placeholder, so the
            ' placeholder always stays at index 0.
            lst.AddRange(service.RootGetListType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID))

            ' DataSource is set before DisplayMember and ValueMember, and SelectedValue returns
            ' ITC_ID, which LoadDatos later reads as the root filter.
            With CmbRootId
                .DataSource = lst
                .DisplayMember = "ITC_NAME"
                .ValueMember = "ITC_ID"
            End With
        Catch ex As Exception
            ' The exception is rethrown unchanged, so a failed combo load makes the constructor
            ' itself fail.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Carga el formulario con los valores iniciales </summary>
    Private Sub LoadValuesForm()
        'Botones segun datos disponibles
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        ' Edit and delete stay disabled until a search returns rows; LoadDatos re-enables them.
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub
#End Region


#Region " Métodos públicos "
    ''' <summary>
    ''' Columns are defined here, after the constructor, and before any search can bind data; the
    ''' last two calls run interface hooks that are empty in this form.
    ''' </summary>
    Private Sub QueryTmtItemCategoriesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'Carga los datos basicos del formulario de busqueda
            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Required by the grid interface; there are no custom buttons, so the body is empty.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        ' Code is the only column sorted ascending. The flag columns are CheckBox columns of type
        ' String and pass "Y" and "N" where the text columns pass "A" and "I". The id and audit
        ' columns use their field name as the header, and their seventh and eleventh arguments are
        ' False.
        Try
            'Carga las columnas
            CCLDatagridControl1.AgregarColumnas("ITC_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 150, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ROOT_NAME", Util.GetResxMessage("AppRootLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_RSNI", Util.GetResxMessage("AppSerialPickingLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_LOT", Util.GetResxMessage("TmtItemsLotLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_SERIAL", Util.GetResxMessage("TmtItemsSerialLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_CREATED_DATE", Util.GetResxMessage("TmtItemsCreatedDateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_EXPIRY_DATE", Util.GetResxMessage("TmtItemsExpiryDateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_WEIGHING", Util.GetResxMessage("AppWeightLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ITEM_OUTBOUND_SERIAL", Util.GetResxMessage("AppDispatchSerialsLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, True, "Y", "N", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            ' The delete handler reads Row("ITC_ID"), so this column must stay in the grid even
            ' though it is not translated.
            CCLDatagridControl1.AgregarColumnas("ITC_ID", "ITC_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_OWNER_ID", "ITC_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_DEPOT_ID", "ITC_DEPOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_ROOT_ID", "ITC_ROOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_CREATED_BY", "ITC_CREATED_BY", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ITC_CREATED_ON", "ITC_CREATED_ON", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, False, 80, TorreVo.Controls.TipoDeLetra.Arial10, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
        Catch ex As Exception
            ' Errors are shown rather than rethrown, so the Load handler still goes on to the
            ' remaining hooks.
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Dim val_rootId As Object
            ' SelectedValue is the chosen root's ITC_ID, or 0 for the placeholder.
            val_rootId = CmbRootId.SelectedValue

            ' With Object operands, the = against Nothing is late bound, so the placeholder's 0
            ' also compares equal and is passed as Nothing instead of 0.
            If CmbRootId.SelectedValue = Nothing Then
                val_rootId = Nothing
            Else
                val_rootId = CmbRootId.SelectedValue
            End If
            ' The list query and the count query receive the same filters, so the page and the
            ' total agree. Initialize is True for a new search from the button or the Enter key,
            ' and False for refreshes after a delete, after a create/edit form closes, or when the
            ' grid asks for data.
            CCLDatagridControl1.DataSource(Of VMT_ITEM_CATEGORIES_VO1)(service.TmtItemCategoriesGetList(0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtCode.Text, TxtName.Text, val_rootId, TxtDescription.Text, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), service.TmtItemCategoriesGetListCount(0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtCode.Text, TxtName.Text, val_rootId, TxtDescription.Text))

            ' Edit and delete are enabled only when the estimated total row count is above zero;
            ' an empty result disables both again.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            ' Any query error is shown here and not rethrown, so callers such as the delete
            ' handler still run their next steps.
            MessageBox.Show(ex.Message)
        Finally
            ' The cursor reset and button re-enable run whether or not the query failed.
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Required by the grid interface; no combo-box columns need detail loading, so the body is
    ''' empty.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion

        Try
            ' Passing Nothing as the row puts the form in create mode with no existing data.
            Dim form As New CreateEditTmtItemCategoriesForm(ctx, Util.ActionForm.CREATE, Nothing)
            ' The new form shares this form's MDI parent, so it opens as a sibling window rather
            ' than a child of this form.
            form.MdiParent = Me.MdiParent
            ' Hooking FormClosing makes the grid reload whenever the create form closes, whether
            ' it was saved or cancelled.
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected DataRow is handed to the form in Edit mode so it can load that
            ' category's values.
            Dim form As New CreateEditTmtItemCategoriesForm(ctx, Util.ActionForm.Edit, Row)
            form.MdiParent = Me.MdiParent
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' Only a Yes answer deletes; No or closing the dialog leaves the data untouched.
            If MessageBox.Show(Util.GetResxMessage("TmtItemCategoriesMsgBoxConfirmDeletedAlert"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                ' ITC_ID is declared as a Long column but is converted to Integer here; a value
                ' above Integer.MaxValue throws an OverflowException, which the Catch below shows.
                Dim itc_id As Integer = Row("ITC_ID")

                ' The current user name is sent together with the id of the category being
                ' deleted.
                Call service.TmtItemCategoriesDelete(itc_id, ctx.UserName)
                ' Reloads with Initialize False so the grid refreshes without a new search and the
                ' deleted row disappears.
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtItemCategoriesDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            ' The inner exception's message is shown, so a service error wrapped in another
            ' exception still shows its original text.
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Refreshes with Initialize False when the grid control requests data.
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by every create and edit form opened from this screen; it reloads on any close,
    ''' without checking whether anything changed.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbRootId.KeyUp, TxtDescription.KeyUp, TxtCode.KeyUp, TxtName.KeyUp
        ' Pressing Enter in any filter field runs a new search, the same as clicking the search
        ' button.
        If (e.KeyCode.Equals(Keys.Return)) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' LoadDatos handles its own exceptions, so the rethrow below only runs if something
            ' escapes that handling.
            LoadDatos(True)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Class
