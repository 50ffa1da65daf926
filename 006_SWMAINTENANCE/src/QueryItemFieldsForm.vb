' Shows item fields in a paged grid, filtered by the item type and item list chosen in two combo
' boxes. The constructor binds both combos to the current owner's lists, and the Load handler
' defines the grid columns, so the grid stays empty until a search. Searching by button or Enter
' fetches a page and a total count with the same filters. Adding opens a create form whose closing
' reloads the grid. Deleting removes the row by IFL_ID after confirmation and then reloads.
Imports System.Windows.Forms
Imports TorreVo
Imports TorreVo.Controls
Imports FensaLia
Imports SW_MTCE_OBJECTS

Public Class QueryItemFieldsForm
    Implements CCLIDatagridControl

#Region "Declaraciones"
    ''' <summary>
    ''' Held for the form's lifetime. Its owner id scopes every combo and grid query, and its user
    ''' name is sent with deletes.
    ''' </summary>
    Private ctx As SecurityContext
    Private service As IService
    Private chkChange As Boolean
    Private cmbItemTypes As Boolean
    Private cmbItemLists As Boolean
    Private o As VMT_ITEM_FIELDS_VO1

#End Region

#Region "Initialize"

    ''' <summary>
    ''' SetResources runs here, outside any Try, so an error while loading the combos stops the form
    ''' from being created.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service
        SetResources()

    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Initialize Form
    '--------------------------------------------------------------------------------------
    Private Sub QueryExpnMarginItemForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try


            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Form resources
    '--------------------------------------------------------------------------------------
    Private Sub SetResources()
        '-- Sets the form title
        Me.Text = GetResxMessage("TmtItemFieldsNameFrm")

        '-- Resources for each controls in the headerpanel
        LblTitle.Text = GetResxMessage("TmtItemFieldsNameFrm")
        BtnSearch.Text = GetResxMessage("AppSearchBtn")
        LblType.Text = GetResxMessage("TmtItemTypesNameLbl")
        LblList.Text = GetResxMessage("TmtItemListsNameLbl")
        GrpProductSearch.Text = GetResxMessage("GrpProductSearch")

        ' Setting SelectedIndex to 0 needs the returned list to hold at least one entry; with an
        ' empty list the assignment throws.
        CmbType.DataSource = Service.TmtItemTypesGetCmbList(ctx.Owner.OWN_ID)
        CmbType.DisplayMember = "ITT_DESCRIPTION"
        CmbType.ValueMember = "ITT_ID"
        CmbType.SelectedIndex = 0
        Me.cmbItemTypes = False

        CmbList.DataSource = Service.TmtItemListsGetCmbList(ctx.Owner.OWN_ID)
        CmbList.DisplayMember = "ILS_NAME"
        CmbList.ValueMember = "ILS_ID"
        CmbList.SelectedIndex = 0
        Me.cmbItemLists = False
    End Sub

#End Region

#Region "Search"

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Search Button Event
    '--------------------------------------------------------------------------------------
    Public Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            ' The search paths pass True and the reload paths pass False. This flag reaches
            ' CCLPaginacionRegistroInicial, which picks the first record to fetch.
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Form closing Form
    '--------------------------------------------------------------------------------------
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Attached by AddHandler to the child create form rather than by Handles. It runs on every
        ' close of that form, saved or cancelled, and keeps the current paging.
        LoadDatos(False)
    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Search ENTER Key functionality
    '--------------------------------------------------------------------------------------
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbType.KeyUp, CmbList.KeyUp
        ' Shared by both combos, so Enter in either one runs the same search as the button.
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

#End Region

#Region "Load Data Grid"
    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Load buttons
    '--------------------------------------------------------------------------------------
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Load columns
    '--------------------------------------------------------------------------------------
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' ITT_DESCRIPTION sorts ascending, while ILS_NAME and ILV_DESCRIPTION sort descending.
            CCLDatagridControl1.AgregarColumnas("ITT_DESCRIPTION", GetResxMessage("TmtItemTypesNameLbl"), True, GetType(System.String), TipoCampoDataGridView.TextCell, True, True, True, TipoOrden.Acendente, True, True, 100, TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("ILS_NAME", GetResxMessage("TmtItemListsNameLbl"), True, GetType(System.String), TipoCampoDataGridView.TextCell, True, True, True, TipoOrden.Descendente, True, True, 100, TipoDeLetra.Normal)
            CCLDatagridControl1.AgregarColumnas("ILV_DESCRIPTION", GetResxMessage("TmtItemListValuesNameLbl"), True, GetType(System.String), TipoCampoDataGridView.TextCell, True, True, True, TipoOrden.Descendente, True, True, 100, TipoDeLetra.Normal)
            ' The IFL_ID column must stay in the grid because the delete handler reads the key
            ' from Row("IFL_ID").
            CCLDatagridControl1.AgregarColumnas("IFL_ID", "IFL_ID", True, GetType(System.String), TipoCampoDataGridView.TextCell, True, False, True, TipoOrden.Acendente, True, True, 100, TipoDeLetra.Normal)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------
    ' OBJECTIVE : Load grid
    '--------------------------------------------------------------------------------------
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' -- Progress flag
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            '--------Muestra datos en la grilla
            CCLDatagridControl1.DataSource(Of VMT_ITEM_FIELDS_VO1)(service.TmtItemFieldsGetList(ctx.Owner.OWN_ID, IIf(CmbType.SelectedValue <> Nothing, CmbType.SelectedValue, Nothing), IIf(CmbList.SelectedValue <> Nothing, CmbList.SelectedValue, Nothing), Nothing, 0L, Nothing, Nothing, Nothing, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento), service.TmtItemFieldsGetListCount(ctx.Owner.OWN_ID, IIf(CmbType.SelectedValue <> Nothing, CmbType.SelectedValue, Nothing), IIf(CmbList.SelectedValue <> Nothing, CmbList.SelectedValue, Nothing), Nothing, 0L, Nothing, Nothing, Nothing))


        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            ' -- Progress flag
            Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Runs in Finally, so the cursor comes back and the search button is enabled again
            ' even when the query throws.
            BtnSearch.Enabled = True
        End Try

    End Sub

    '----------------------------------------------------------------------------
    ' OBJECTIVE: datacolumn type and fires column filter, if set
    '----------------------------------------------------------------------------
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

#End Region

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim frm As CreateEditItemFieldsForm
            ' Opened in create mode with no existing record. It shares this form's MDI parent, so
            ' it appears beside this list rather than inside it.
            frm = New CreateEditItemFieldsForm(ctx, Util.ActionForm.CREATE, Nothing)
            frm.MdiParent = Me.MdiParent
            AddHandler frm.FormClosing, AddressOf Form2_FormClosing
            frm.Show()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try

            If MessageBox.Show(GetResxMessage("TmtItemFieldsDeleteConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' If the delete throws, the Catch shows the error, and the grid is neither
                ' reloaded nor the success message shown.
                Service.TmtItemFieldsDelete(CInt(Row("IFL_ID")), ctx.UserName)
                ' Reloads with False so the grid stays on its current page instead of returning to
                ' the first record.
                LoadDatos(False)
                MessageBox.Show(GetResxMessage("TmtItemFieldsDeleteMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception

            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


End Class
