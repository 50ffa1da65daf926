' A maximised search screen for process order types that pulls a paged list from the service into
' a data grid and opens a shared create/edit form from it. The constructor stores the security
' context and a service instance, which every later query and delete reuses. On load the grid
' columns are defined first, and only afterwards can the results bound by LoadDatos map onto them.
' The search button, the Enter key in either filter box, the grid's own query event, row deletion
' and the closing of any child form all end in LoadDatos. A true argument is passed only for a new
' search.
Imports TorreVo
Imports SW_MTCE_OBJECTS
Imports FensaLia

Public Class QueryTobProcessOrderTypesForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' The owner and depot IDs in this context scope every list, count and delete call, and it is
    ''' handed on to the create/edit forms.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim service As IService
    Dim processOrderTypeVO As VOB_PROCESS_ORDER_TYPES_VO1

    Sub New(ByRef ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Maximiza el Formulario
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        ' A single service instance serves all calls made by this form.
        service = New Service()

        ' Captions come from the resource file, so they are set once the designer controls exist.
        Me.SetResources()

    End Sub

    Private Sub QueryMenuItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The columns must exist before any data is bound; the grid stays empty until the
            ' first search.
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SetResources()

        Me.Text = Util.GetResxMessage("TobProcessOrderTypesTitleForm")
        LblTitle.Text = Util.GetResxMessage("TobProcessOrderTypesTitleForm")

        Me.BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        Me.GrpSearch.Text = Util.GetResxMessage("AppSearchBtn")
        Me.LblName.Text = Util.GetResxMessage("AppNameLbl")
        Me.LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' True is passed here because a new search asks the grid for its initial record
            ' position; refreshes elsewhere pass False.
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#Region "CCLDatagridControl"

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try

            ' Each column is bound by its field name in the returned rows. Code sorts ascending
            ' while the other columns sort descending.
            CCLDatagridControl1.AgregarColumnas("POT_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Text, True, True, True, TorreVo.Controls.TipoOrden.Ascendente)
            CCLDatagridControl1.AgregarColumnas("POT_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Text, True, True, True, TorreVo.Controls.TipoOrden.Descendente)
            CCLDatagridControl1.AgregarColumnas("POT_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Text, True, True, True, TorreVo.Controls.TipoOrden.Descendente)
            ' These three flags are string fields drawn as checkboxes, with "Y" and "N" passed as
            ' the string values the checkbox maps.
            CCLDatagridControl1.AgregarColumnas("POT_SPLIT", Util.GetResxMessage("AppSplitLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Checkbox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N")
            CCLDatagridControl1.AgregarColumnas("POT_PACKING", Util.GetResxMessage("AppPackingLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Checkbox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N")
            CCLDatagridControl1.AgregarColumnas("POT_STAGE_ALLOCATION", Util.GetResxMessage("AppAllocationLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Checkbox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N")
            ' POT_ID is loaded into the grid so the edit and delete handlers can read it from the
            ' selected row.
            CCLDatagridControl1.AgregarColumnas("POT_ID", "POT_ID", True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.Text, True, False, True)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos

        Try

            ' The button is disabled during the query so repeated clicks cannot start overlapping
            ' loads; Finally re-enables it.
            Me.BtnSearch.Enabled = False

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Two service calls feed the grid: the page of rows, limited by the grid's start
            ' position, page size and sort order, and a count that takes the same owner, depot,
            ' name and description filters without paging.
            CCLDatagridControl1.DataSource(service.TobProcessOrderTypesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Me.TxtName.Text, Me.TxtDescription.Text, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), service.TobProcessOrderTypesGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Me.TxtName.Text, Me.TxtDescription.Text))

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        Finally

            ' This runs whether or not the query failed, so the form never stays locked with a
            ' wait cursor.
            Me.BtnSearch.Enabled = True

            Windows.Forms.Cursor.Current = Cursors.Default

        End Try

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion

        Try

            ' Create mode passes Nothing for the row; edit mode below passes the selected grid row
            ' instead.
            Dim CreateEditTobProcessOrderTypesForm As New CreateEditTobProcessOrderTypesForm(ctx, Util.ActionForm.CREATE, Nothing)
            CreateEditTobProcessOrderTypesForm.MdiParent = Me.MdiParent
            ' The child form is shown modelessly, so its closing event is the only point at which
            ' this list learns to refresh.
            AddHandler CreateEditTobProcessOrderTypesForm.FormClosing, AddressOf Form2_FormClosing
            CreateEditTobProcessOrderTypesForm.Show()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion

        Try

            Dim CreateEditTobProcessOrderTypesForm As New CreateEditTobProcessOrderTypesForm(ctx, Util.ActionForm.EDIT, Row)
            CreateEditTobProcessOrderTypesForm.MdiParent = Me.MdiParent
            AddHandler CreateEditTobProcessOrderTypesForm.FormClosing, AddressOf Form2_FormClosing
            CreateEditTobProcessOrderTypesForm.Show()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila

        Try

            ' Yes is the default button, so pressing Enter on the prompt confirms the deletion.
            If MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                ' The ID is read from the hidden POT_ID column and converted to Integer. The user
                ' name from the context goes with the delete.
                service.TobProcessOrderTypesDelete(CInt(Row("POT_ID")), ctx.UserName)

                ' The reload uses False, so it does not start a new search; it runs before the
                ' success message is shown.
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos

        Try
            ' The grid raises this when it needs data again, and the current filter text is
            ' reused.
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' This fires on every close of a create or edit form, whether saved or cancelled, and reloads
    ''' the current page.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtDescription.KeyUp

        ' Enter in either filter box acts like the search button and starts a new search.
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If

    End Sub


End Class
