' Provides a search screen for menu item records. The constructor stores the security context,
' creates the service, and fills the captions and the assembly combo. The Load event then
' registers the grid columns. A search from the button or from Enter in a filter field calls
' LoadDatos, which sends the filter fields and the grid's paging and ordering to the service to
' get one page of rows, and makes a separate count call for the total. Grid events open a create
' or edit form that shares the same context, or delete a row after confirmation. Each child form's
' closing and each delete reload the current page.
Imports TorreVo.Controls
Imports TorreVo


Public Class QueryMenuItemsForm
    Implements CCLIDatagridControl

#Region "Atributes"

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created once in the constructor and shared by SetResources, LoadDatos and the delete
    ''' handler.
    ''' </summary>
    Private service As IService

    Private menuItem As VMT_MENU_ITEMS_VO1

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The context is only stored. Every CreateEditMenuItemsForm opened from here receives it, and
    ''' the delete call uses its UserName.
    ''' </summary>
    Sub New(ByRef ctx As FensaLia.SecurityContext)
        MyBase.New()
        InitializeComponent()
        MyBase.WindowState = FormWindowState.Maximized

        Me.ctx = ctx
        Me.service = New Service
        ' Must run after the service is assigned, because SetResources asks the service for the
        ' assembly combo list.
        SetResources()
    End Sub

#End Region

#Region "Form Handle"

    ''' <summary>
    ''' Columns have to be registered before any data is bound. No rows are loaded here, so the grid
    ''' stays empty until the first search.
    ''' </summary>
    Private Sub QueryMenuItemsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtMenuItemsNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtMenuItemsNameFrm")

        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        GrpSearch.Text = Util.GetResxMessage("AppSearchBtn")

        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblAssembly.Text = Util.GetResxMessage("AppAssemblyNameLbl")
        LblResource.Text = Util.GetResxMessage("AppResourceLbl")
        LblRoot.Text = Util.GetResxMessage("AppRootLbl")

        ' The combo displays TAS_ALIAS, but its SelectedValue is TAS_NAME, and LoadDatos passes
        ' that value as the assembly filter. Selecting index 0 preselects the first assembly. An
        ' empty list makes that assignment throw, and the exception leaves the constructor because
        ' there is no Try here.
        CmbAssembly.DataSource = service.TmtMenuItemsAssembliesGetCmbList
        CmbAssembly.DisplayMember = "TAS_ALIAS"
        CmbAssembly.ValueMember = "TAS_NAME"
        CmbAssembly.SelectedIndex = 0
    End Sub

#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' True restarts paging at the first record, so a new search never opens on a stale
            ' page.
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "Grilla"

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    ''' <summary>
    ''' Columns are registered by field name, caption, type and cell kind. Some also set an explicit
    ''' width: 200 for the name and 130 for the assembly alias.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try

            CCLDatagridControl1.AgregarColumnas("MIT_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Ascendente, True, False, 200)
            CCLDatagridControl1.AgregarColumnas("TAS_ALIAS", Util.GetResxMessage("AppAssemblyNameLbl"), True, GetType(String),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, False, 130)
            CCLDatagridControl1.AgregarColumnas("MIT_OBJECT_NAME", Util.GetResxMessage("AppResourceLbl"), True, GetType(String),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, True)

            CCLDatagridControl1.AgregarColumnas("MIT_TYPE_ID", Util.GetResxMessage("AppTypeLbl"), True, GetType(Long),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, True)

            CCLDatagridControl1.AgregarColumnas("MIT_ROOT_NAME", Util.GetResxMessage("AppRootLbl"), True, GetType(String),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, True)
            CCLDatagridControl1.AgregarColumnas("MIT_SEQUENCE", Util.GetResxMessage("AppSequenceLbl"), True, GetType(Long),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, True)
            CCLDatagridControl1.AgregarColumnas("MIT_INSTANCES", Util.GetResxMessage("AppInstanceLbl"), True, GetType(Long),
                                                TipoCampoDataGridView.Text, True, True, True, TipoOrden.Descendente, True, True)
            ' Shown as a checkbox over a string column, with "Y" and "N" passed as the values it
            ' works with.
            CCLDatagridControl1.AgregarColumnas("MIT_SHOWDIALOG", Util.GetResxMessage("AppDialogLbl"), True, GetType(String),
                                                TipoCampoDataGridView.CheckBox, True, True, True, TipoOrden.Descendente, True, True,
                                                , , , , True, "Y", "N")

            ' Ocultos.
            CCLDatagridControl1.AgregarColumnas("MIT_ID", "MIT_ID", True, GetType(Long),
                                                TipoCampoDataGridView.Text, True, False, True, TipoOrden.Descendente, True, True)
            ' The hidden columns keep the keys in each row. The delete handler reads MIT_ID from
            ' the row, and the edit form receives the whole row.
            CCLDatagridControl1.AgregarColumnas("MIT_ROOT_ID", "MIT_ROOT_ID", True, GetType(Long),
                                                TipoCampoDataGridView.Text, True, False, True, TipoOrden.Descendente, True, True)
            CCLDatagridControl1.AgregarColumnas("MIT_ASSEMBLY_NAME", "MIT_ASSEMBLY_NAME", True, GetType(String),
                                                TipoCampoDataGridView.Text, True, False, True, TipoOrden.Descendente, True, True)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to CCLPaginacionRegistroInicial. True starts from the first record, and
    ''' False keeps the current position, which is what reloads after paging, edits and deletes use.
    ''' The page query and the count query take the same four filters so the total matches the rows,
    ''' and a change to one call's filters must be repeated in the other. The IIf sends Nothing for
    ''' an empty root, because VB treats Nothing as an empty string in this comparison. For example,
    ''' TxtRoot "" gives Nothing, and "Main" gives "Main". The other text filters are passed as
    ''' typed.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' Disabling the button stops a second search while one is running. The Finally block
            ' restores the button and the cursor even when the query fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            CCLDatagridControl1.DataSource(Of VMT_MENU_ITEMS_VO1)(
                service.TmtMenuItemsGetList(TxtName.Text, CmbAssembly.SelectedValue, TxtResource.Text, IIf(TxtRoot.Text <> Nothing, TxtRoot.Text, Nothing),
                                                CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                CCLDatagridControl1.CCLOrdenamiento()),
                                     service.TmtMenuItemsGetListCount(TxtName.Text, CmbAssembly.SelectedValue, TxtResource.Text, IIf(TxtRoot.Text <> Nothing, TxtRoot.Text, Nothing)))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode passes Nothing as the row, while edit mode passes the selected row.
            Dim frm As CreateEditMenuItemsForm = New CreateEditMenuItemsForm(ctx, Util.ActionForm.CREATE, Nothing)
            frm.MdiParent = Me.MdiParent
            ' The reload runs on any close of the child form, including cancel. It uses False so
            ' the grid keeps its page while showing the child's changes.
            AddHandler frm.FormClosing, AddressOf Form2_FormClosing
            frm.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim frm As CreateEditMenuItemsForm = New CreateEditMenuItemsForm(ctx, Util.ActionForm.EDIT, Row)
            frm.MdiParent = Me.MdiParent
            AddHandler frm.FormClosing, AddressOf Form2_FormClosing
            frm.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Dim response As DialogResult
            response = MessageBox.Show(Util.GetResxMessage("TmtMenuItemsDeleteConfirm"),
                                        Util.GetResxMessage("AppMessageConfirm"),
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Warning,
                                        MessageBoxDefaultButton.Button1)

            If (response = Windows.Forms.DialogResult.Yes) Then

                ' Deletes by the hidden MIT_ID together with the current user's name. The grid
                ' reloads before the success message appears. If the delete throws, neither the
                ' reload nor the message happens, and the error is shown instead.
                service.TmtMenuItemsDelete(Row.Item("MIT_ID"), ctx.UserName)
                LoadDatos(False)

                MessageBox.Show(Util.GetResxMessage("TmtMenuItemsDeleteMessage"),
                                Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid control. It reloads the data while keeping the current paging position.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub


#End Region

#Region "Handle Search Enter"

    ''' <summary>
    ''' Pressing Enter in any of the four filter controls, including the assembly combo, runs a new
    ''' search from the first record.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, CmbAssembly.KeyUp, TxtRoot.KeyUp, TxtResource.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

#End Region

End Class
