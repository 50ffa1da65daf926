''' <summary>
''' Shows rating types in a paged grid, filtered by the name typed in the search box and by the
''' owner and depot of the security context, and handles the grid's add, edit and delete events. On
''' load it only defines the grid columns. A search from the button or the Enter key reloads from
''' the first page. Grid data requests, deletions and the closing of a child create or edit form
''' reload at the current paging position. Each load fetches one page of rows and a total count with
''' the same filters and passes both to the grid.
''' </summary>
Public Class QueryRatingTypesForm : Implements TorreVo.CCLIDatagridControl
#Region "Atributos"

    ''' <summary>
    ''' The owner and depot ids of this context filter every list and count query, and its user name
    ''' is sent with each deletion.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created in the constructor, so it is ready before any event handler can query.
    ''' </summary>
    Private service As IService
    Private chkChange As Boolean
    Private cmbChange As Boolean
    Private cmbEstadoC As Boolean
    Private o As VMT_RATING_TASKS_VO1

#End Region

#Region "Constructor"

    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes to controls that the designer
    ''' code creates.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service

        SetResources()

    End Sub

#End Region

#Region "Métodos y funciones"

    ''' <summary>
    ''' Only the columns are built here and no rows are fetched. Any exception is shown to the user
    ''' rather than stopping the form from opening.
    ''' </summary>
    Private Sub QueryQualityStatesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SetResources()
        ' The window caption and the title label share one resource key, so they always match.
        Me.Text = GetResxMessage("TmtRatingTypesTitleFrm")
        Me.LblTitle.Text = GetResxMessage("TmtRatingTypesTitleFrm")
        Me.BtnSearch.Text = GetResxMessage("AppSearchBtn")

        Me.LblName.Text = GetResxMessage("AppNameLbl")

        Me.GrpSearch.Text = GetResxMessage("AppSearchGrp")
    End Sub

    ''' <summary>
    ''' Passing True makes the grid start again at its first record, because the filter may have
    ''' changed.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' RECARGA LOS DATOS AL CERRAR EL FORMULARIO DE CREACIÓN O EDICIÓN
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)

        ' Attached to each child create or edit form with AddHandler rather than Handles. Passing
        ' False keeps the user on the same page after the child saves.
        LoadDatos(False)

    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp
        ' Enter in the name box behaves like the search button, restarting from the first page.
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' Left empty; it exists only because the grid interface requires it.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try

            ' Each column's first argument is the data field that the service rows must provide.
            ' The name column sorts ascending and the other columns sort descending.
            CCLDatagridControl1.AgregarColumnas(
                "RTYP_NAME", GetResxMessage("AppNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True,
                TorreVo.Controls.TipoOrden.Asc, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal,
                0, False, False, "A", "I",
                "", False, TorreVo.Controls.CCLBoolean.CCLFalse, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas(
                "RTYP_DESCRIPTION", GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True,
                TorreVo.Controls.TipoOrden.Desc, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal,
                0, False, False, "A", "I",
                "", False, TorreVo.Controls.CCLBoolean.CCLFalse, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas(
                "RTYP_COLOR_NAME", GetResxMessage("AppColorNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True,
                TorreVo.Controls.TipoOrden.Desc, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal,
                0, False, False, "A", "I",
                "", False, TorreVo.Controls.CCLBoolean.CCLFalse, "", False, False, Nothing)

            CCLDatagridControl1.AgregarColumnas(
                "RTYP_COLOR_ARGB", GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True,
                TorreVo.Controls.TipoOrden.Desc, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal,
                0, False, False, "A", "I",
                "", False, TorreVo.Controls.CCLBoolean.CCLFalse, "", False, False, Nothing)

            ' The delete handler reads the row id from this field, so it must stay in the column
            ' set.
            CCLDatagridControl1.AgregarColumnas(
                "RTYP_ID", "RTYP_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True,
                TorreVo.Controls.TipoOrden.Desc, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal,
                0, False, False, "A", "I",
                "", False, TorreVo.Controls.CCLBoolean.CCLFalse, "", False, False, Nothing)

        Catch ex As Exception
            ' Column errors go through the grid library's ShowError, while load and search errors
            ' use MessageBox.
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Initialize selects the starting record through CCLPaginacionRegistroInicial. Searches pass
    ''' True and reloads pass False. The page size and ordering come from the grid's current state.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos

        Try
            ' The button is disabled while the query runs to block repeated searches. Finally
            ' re-enables it and restores the cursor even if the service call throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The list and count calls take identical filter arguments (0, owner, depot, name
            ' text, Nothing), so the pager total describes the same set as the rows.
            ' CCLOrdenamiento gets an empty default.
            Me.CCLDatagridControl1.DataSource(
                service.TmtRatingTypesGetList(
                    0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, Nothing,
                      Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                      Me.CCLDatagridControl1.CCLOrdenamiento("")
                      ),
                service.TmtRatingTypesGetListCount(0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text, Nothing)
            )

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Left empty to satisfy the interface; no column here uses a combo box.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' CREATE mode has no source row, so Nothing is passed. The child shares this form's
            ' MDI parent.
            Dim form As New CreateEditRatingTypesForm(ctx, Util.ActionForm.CREATE, Nothing)
            form.MdiParent = Me.MdiParent
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception

            TorreVo.CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' EDIT mode passes the grid's selected DataRow so the child can show its values.
            Dim form As New CreateEditRatingTypesForm(ctx, Util.ActionForm.EDIT, Row)
            form.MdiParent = Me.MdiParent
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception

            TorreVo.CCLUtilidades.ShowError(ex.Message)

        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila

        Try
            If MessageBox.Show(GetResxMessage("TmtRatingTypesDeleteConfirm"), GetResxMessage("AppMessageConfirm"),
                MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                ' Only a Yes answer deletes; the Yes button is the default. The id comes from the
                ' row's hidden RTYP_ID column. Reloading with False keeps the grid's paging
                ' position.
                service.TmtRatingTypesDelete(CInt(Row("RTYP_ID")), ctx.UserName)
                LoadDatos(False)
                ' The success message appears only after the grid has been reloaded without the
                ' deleted row.
                MessageBox.Show(GetResxMessage("TmtRatingTypesDeleteMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Passing False keeps the current starting record, so the grid's own requests do not
            ' send the user back to the first page.
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

#End Region


End Class
