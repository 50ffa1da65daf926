' Lists the current owner's carrier types in a paged grid, filtered by code and name, and opens
' create/edit forms or deletes rows from it. The constructor keeps the security context, creates
' the service and sets localized captions. Load then defines the grid columns. New searches (the
' button, or Enter in a filter box) call LoadDatos(True). Grid data requests, deletions and the
' closing of a child form call LoadDatos(False) to refresh the list. LoadDatos fetches one page
' and a total count using the same filters.
Imports System.Windows.Forms
Imports TorreVo
Imports TorreVo.Controls
Imports TorreVo.Common
Imports Oracle.DataAccess.Client
Imports SW_MTCE_OBJECTS

Public Class QueryCarrierTypesForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Supplies the owner ID that scopes every list, count and delete call, and the user name
    ''' passed to the delete. It is also handed to each create/edit form.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created once in the constructor and reused for the list, count and delete calls.
    ''' </summary>
    Dim service As IService

    Dim o As VMT_CARRIER_TYPES_VO1

    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Add cualquier inicialización después de la llamada a InitializeComponent().
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service()
        ' Must run after InitializeComponent, because it writes to the designer-created labels and
        ' buttons.
        SetResources()
    End Sub

    Private Sub QueryCarrierTypesForm_Load(ByVal sender As Object, ByVal E As EventArgs) Handles MyBase.Load

        ' Any failure while setting up the grid is shown as a message, so the form still opens.
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtCarrierTypesTitleFrm")
        LblTitle.Text = Util.GetResxMessage("TmtCarrierTypesTitleFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        LblName.Text = Util.GetResxMessage("AppNameLbl")
        GrpSearch.Text = Util.GetResxMessage("AppSearchGrp")
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' The first three columns get localized captions. CRT_ID and CRT_OWNER_ID use their
            ' raw names as captions and differ from the others only in the seventh and eleventh
            ' flags (False and True instead of True and False).
            CCLDatagridControl1.AgregarColumnas("CRT_CODE", Util.GetResxMessage("AppCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal, Nothing, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNothing, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRT_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 150, TorreVo.Controls.TipoDeLetra.Normal, Nothing, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNothing, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRT_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 300, TorreVo.Controls.TipoDeLetra.Normal, Nothing, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNothing, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRT_ID", "CRT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, Nothing, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNothing, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CRT_OWNER_ID", "CRT_OWNER_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLTextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, Nothing, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.CCLNothing, "", False, False, Nothing)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            ' Disabling the button stops a second search from starting while this one runs. The
            ' Finally block re-enables it and resets the cursor even when the query throws.
            BtnSearch.Enabled = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' The page query and the count query get the same owner, code, name and Nothing
            ' filters, so the total matches the rows being paged. The Initialize flag goes only to
            ' the grid's starting-record calculation. "CRT_ID Desc" is the ordering handed to the
            ' grid's CCLOrdenamiento.
            CCLDatagridControl1.DataSource(
                service.TmtCarrierTypesGetList(
                    ctx.Owner.OWN_ID,
                    TxtCode.Text,
                    TxtName.Text,
                    Nothing,
                    CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                    CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                    CCLDatagridControl1.CCLOrdenamiento("CRT_ID Desc")), service.TmtCarrierTypesGetListCount(ctx.Owner.OWN_ID, TxtCode.Text, TxtName.Text, Nothing))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode gets Nothing as its row, because there is no existing record to prefill.
            Dim createEditcarrierTypesForm As New CreateEditCarrierTypesForm(ctx, Util.ActionForm.CREATE, Nothing)
            ' Sharing this form's MdiParent opens the child inside the same MDI container.
            createEditcarrierTypesForm.MdiParent = Me.MdiParent
            ' Refreshes the grid when the child closes, whether or not it saved.
            AddHandler createEditcarrierTypesForm.FormClosing, AddressOf Form2_FormClosing
            createEditcarrierTypesForm.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode receives the DataRow the grid supplied for the selected record.
            Dim createEditcarrierTypesForm As New CreateEditCarrierTypesForm(ctx, Util.ActionForm.EDIT, Row)
            createEditcarrierTypesForm.MdiParent = Me.MdiParent
            AddHandler createEditcarrierTypesForm.FormClosing, AddressOf Form2_FormClosing
            createEditcarrierTypesForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            If MessageBox.Show(
                Util.GetResxMessage("TmtCarrierTypesDeleteConfirm"),
                Util.GetResxMessage("AppMessageConfirm"),
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Exclamation,
                MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' CInt throws if CRT_ID is not numeric. The exception is caught below and shown,
                ' and no delete happens. On success the grid refreshes before the confirmation
                ' message appears, so the row is already gone when the user reads it.
                service.TmtCarrierTypesDelete(CInt(Row.Item("CRT_ID")), ctx.UserName)
                LoadDatos(False)
                MessageBox.Show(
                Util.GetResxMessage("TmtCarrierTypesDeleteMessage"),
                Util.GetResxMessage("AppMessage"),
                MessageBoxButtons.OK,
                MessageBoxIcon.Information,
                MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid control raises CCLConsultarDatos. It refreshes with False rather than
    ''' starting a new search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' Used by both the create and the edit forms, whichever one is closing.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' Pressing Enter in either filter box behaves like the search button. LoadDatos has its own
    ''' error handling, so no Try block is needed here.
    ''' </summary>
    Private Sub Search_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtName.KeyUp, TxtCode.KeyUp
        If (e.KeyCode.Equals(Keys.Enter)) Then
            LoadDatos(True)
        End If
    End Sub

End Class
