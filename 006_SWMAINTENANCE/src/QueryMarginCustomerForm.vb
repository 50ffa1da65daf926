''' <summary>
''' Lists a customer's margin records in a paged grid, filtered by the current owner and depot from
''' the security context, an optional margin text and a customer chosen through a lookup dialog.
''' Loading the form first registers the grid columns, then a search fills the grid through the
''' service, which returns one page of rows and a separate total count for the same filters. The
''' grid's add, edit and delete events open the create/edit form or delete through the service, and
''' every child form's closing, like every delete, reloads the grid so it shows the change.
''' </summary>
Friend Class QueryMarginCustomerForm 
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Kept from the constructor and used for the owner and depot ids, the user name on delete and
    ''' for opening the lookup and child forms.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService
    ''' <summary>
    ''' Starts at zero and keeps the last customer picked in the lookup dialog, so every later
    ''' search and refresh filters by it until another customer is chosen.
    ''' </summary>
    Dim idCustomer As Long
    Dim o As VMT_EXPN_MARGIN_CUSTOMER_VO1

    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        MyBase.New()
        ' FIRST LINE OF CODE ALWAYS REQUIRED BY THIS METHOD
        InitializeComponent()
        ' Opens maximized so the wide grid has room.
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service
        ' Must run after InitializeComponent, because it sets the text of controls that only exist
        ' once that call has created them.
        SetResources()
    End Sub

    Private Sub QueryMarginCustomerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Columns are registered before any data is bound, so the first search has named
            ' columns to fill.
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtQueryMarginCustomerTitleFrm")
        LblTitle.Text = Util.GetResxMessage("TmtQueryMarginCustomerTitleFrm")
        GrpSearch.Text = Util.GetResxMessage("AppSearchGrp")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblCustomerManage.Text = Util.GetResxMessage("TmtCreateEditMarginCustomerLbl")
        lblMarginManage.Text = Util.GetResxMessage("TmtCreateEditMarginValueLbl")
    End Sub





    ''' <summary>
    ''' Shows the customer lookup modally and copies its result into the filter state; it does not
    ''' search by itself.
    ''' </summary>
    Private Sub BtnSearchCustomer_Click(sender As Object, e As EventArgs) Handles BtnSearchCustomer.Click
        Dim findCustomerForm As New SW_MTCE_OBJECTS.TmtCustomersFindForm(ctx)

        Dim o As SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1 = findCustomerForm.ShowDialog()

        ' When the dialog returns nothing, the earlier id and name stay as they were.
        If o IsNot Nothing Then
            idCustomer = o.CST_ID
            TxtCustomerManage.Text = o.CST_NAME
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim findCustomerForm As New SW_MTCE_OBJECTS.TmtCustomersFindForm(ctx)

        Dim o As SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1 = findCustomerForm.ShowDialog()

        If o IsNot Nothing Then
            idCustomer = o.CST_ID
            TxtCustomerManage.Text = o.CST_NAME
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        ' aqui va codigo para para manejo de botones extra en la CCLDatagridControl
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' The first two columns are the ones the user reads: customer name sorted ascending
            ' and the margin value, both with localized headers.
            CCLDatagridControl1.AgregarColumnas("CST_NAME", Util.GetResxMessage("TmtCreateEditMarginCustomerLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMCS_MARGIN_VALUE", Util.GetResxMessage("TmtCreateEditMarginValueLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            ' These id columns differ from the two above in the seventh argument (False) and use
            ' the field name as header; they keep the keys in each row so the edit and delete
            ' handlers can read them, for example EMCS_ID in the delete.
            CCLDatagridControl1.AgregarColumnas("EMCS_ID", "EMCS_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMCS_OWNER_ID", "EMCS_OWNER_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMCS_DEPOT_ID", "EMCS_DEPOT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMCS_CUSTOMER_ID", "EMCS_CUSTOMER_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CST_UID", "CST_UID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Ninguna, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.No, "", False, False, Nothing)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            ' Disabled while the two service calls run so the search cannot be started again; the
            ' Finally block turns it back on even when a call throws.
            BtnSearch.Enabled = False
            ' The list call gets the start record, page size and sort order from the grid, and the
            ' count call gets the same filters without paging so the grid can size its pager. An
            ' empty margin box is sent as Nothing rather than as an empty string. Initialize is
            ' True from the search button and False from the refreshes after a delete or a child
            ' form closing.
            CCLDatagridControl1.DataSource(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)(service.EmcsMarginCustomerGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, IIf(String.IsNullOrEmpty(TxtMarginManage.Text), Nothing, TxtMarginManage.Text), idCustomer, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento), service.EmcsMarginCustomerGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, IIf(String.IsNullOrEmpty(TxtMarginManage.Text), Nothing, TxtMarginManage.Text), idCustomer))
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub


    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode passes no row; the edit handler below passes the selected row instead.
            Dim fm As CreateEditMarginCustomerForm = New CreateEditMarginCustomerForm(ctx, Util.ActionForm.CREATE)
            fm.MdiParent = Me.MdiParent
            ' Each child form gets its own closing handler, so closing it reloads the grid with
            ' the current paging.
            AddHandler fm.FormClosing, AddressOf Form2_FormClosing
            fm.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim fm As CreateEditMarginCustomerForm = New CreateEditMarginCustomerForm(ctx, Util.ActionForm.EDIT, Row)
            fm.MdiParent = Me.MdiParent
            AddHandler fm.FormClosing, AddressOf Form2_FormClosing
            fm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' Nothing is deleted unless the user answers Yes.
            Dim result As DialogResult = MessageBox.Show(Util.GetResxMessage("TmtMarginCustomerDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            If result = DialogResult.Yes Then
                ' Reads the key from the EMCS_ID column registered in LoadColumnas, so dropping
                ' that column would break the delete. The grid is reloaded before the success
                ' message so the removed row is already gone when the message shows.
                service.EmcsMarginCustomerDelete(Row.Item("EMCS_ID"), ctx.UserName)
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtMarginCustomerDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when any add or edit form opened here starts closing, whether it saved or not, and
    ''' reloads without resetting the paging.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub
End Class
