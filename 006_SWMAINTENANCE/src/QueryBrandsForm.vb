' Shows a searchable, paged grid of brands for the signed-in owner, and lets the user add, edit or
' delete brands from that grid. The constructor keeps the security context, creates the service
' and sets the localized captions. On load the grid columns are defined, but no data is fetched
' until the first search. The search button, the Enter key and grid requests all go through
' LoadDatos, which asks the service for one page and a total count using the same filters. Add and
' edit open CreateEditBrandsForm under the same MDI parent and refresh the grid when it closes;
' delete asks for confirmation first.
Imports TorreVo
Imports TorreVo.CCLDatagridControl
Imports SW_MTCE_OBJECTS

Public Class QueryBrandsForm
    Implements CCLIDatagridControl

    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private o As VMT_BRANDS_VO1
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ' The context supplies the owner ID that scopes every query and the user name recorded on
        ' delete, and it is handed on to the child forms.
        Me.ctx = ctx
        service = New Service
        SetResources()
    End Sub
    Private Sub QueryBrandsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Load only builds the columns, so the grid stays empty until the user searches.
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub SetResources()
        Text = Util.GetResxMessage("TmtBrandsNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtBrandsNameFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        GrpSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "DatagridControl"

    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            'Creación de las columnas que se mostraran en el DataGridView
            With CCLDatagridControl1
                .AgregarColumnas("BRD_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("BRD_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("BRD_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                ' The delete handler reads the row key from this BRD_ID column with Row("BRD_ID"),
                ' so the column must stay defined.
                .AgregarColumnas("BRD_ID", "BRD_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("BRD_OWNER_ID", "BRD_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            End With
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize goes to CCLPaginacionRegistroInicial to pick the first record of the page. The
    ''' search button and Enter pass True, while refreshes after a delete, after a child form closes
    ''' or on the grid's own request pass False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' The button is disabled for the length of the call and re-enabled in Finally, so a
            ' service error never leaves it disabled.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            ' Both calls use the same owner and raw filter texts. The list call adds the page
            ' start, page size and ordering from the grid, and the count gives the grid its total
            ' for paging.
            CCLDatagridControl1.DataSource(Of VMT_BRANDS_VO1)(service.TmtBrandGetList(ctx.Owner.OWN_ID, TxtCode.Text, TxtName.Text, TxtDescription.Text, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento), service.TmtBrandGetListCount(ctx.Owner.OWN_ID, TxtCode.Text, TxtName.Text, TxtDescription.Text))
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
            Dim newForm As CreateEditBrandsForm = New CreateEditBrandsForm(ctx, Util.ActionForm.CREATE, Nothing)
            newForm.MdiParent = Me.MdiParent
            ' FormClosing fires on both save and cancel, so the grid reloads either way.
            AddHandler newForm.FormClosing, AddressOf Me.Form2_FormClosing
            newForm.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected grid row is passed to the edit form so it can fill in the existing
            ' brand.
            Dim newForm As CreateEditBrandsForm = New CreateEditBrandsForm(ctx, Util.ActionForm.EDIT, Row)
            newForm.MdiParent = Me.MdiParent
            AddHandler newForm.FormClosing, AddressOf Me.Form2_FormClosing
            newForm.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' The delete runs only on Yes; No leaves the data unchanged.
            If MessageBox.Show(Util.GetResxMessage("TmtBrandDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' The row key is converted with CLng, and the current user name goes to the delete
                ' call. The grid reloads before the success message so the removed row is gone
                ' when it appears.
                service.TmtBrandDelete(CLng(Row("BRD_ID")), ctx.UserName)
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtBrandDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' This runs when the grid itself asks for data, and it keeps the current page
            ' position.
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both the add and edit handlers attach this handler, so any child brand form refreshes the
    ''' list on close.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

#End Region

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCode.KeyUp, TxtName.KeyUp, TxtDescription.KeyUp
        ' Enter in any of the three filter boxes acts like the search button and starts a new
        ' search.
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

End Class
