' Lists customer-item margin records in a paged grid, filtered by a customer and an item the user
' picks through two lookup dialogs. The constructor stores the security context and a service, and
' the Load handler only defines grid columns, so rows appear only after Search runs
' LoadDatos(True) or after a later reload. The customer and Item fields are the shared filter
' state that LoadDatos reads on every query. Grid events open a create or edit form as an MDI
' sibling, or delete a row. Closing those forms, or a delete, calls LoadDatos(False) to refresh
' the grid.
Imports TorreVo

Public Class QueryExpnMarginCstItemsForm
    Implements TorreVo.CCLIDatagridControl

    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Dim chkChange, cmbChange As Boolean
    ''' <summary>
    ''' Filter source for LoadDatos. It starts as a new, unpicked instance and is replaced only when
    ''' the customer lookup returns something, so a picked customer stays the filter until another
    ''' pick replaces it.
    ''' </summary>
    Private customer As New SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Item filter for LoadDatos, kept the same way as customer. It changes only when the item
    ''' lookup returns a non-Nothing result.
    ''' </summary>
    Private Item As New SWInventory.VMT_ITEMS_VO1
    Private o As VMT_EXPN_MARGIN_CST_ITM_VO1


    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service
        ' Runs after InitializeComponent because it writes to labels and group boxes that the
        ' designer code creates.
        SetResources()
    End Sub


    ''' <summary>
    ''' Columns must be registered before any DataSource call fills the grid. No data query runs
    ''' here, so the grid stays empty until the first search.
    ''' </summary>
    Private Sub QueryExpnMarginItemForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtExpnMarginCstItemsNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtExpnMarginCstItemsNameFrm")

        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblId.Text = Util.GetResxMessage("AppIdLbl")
        LblCustomer.Text = Util.GetResxMessage("AppCustomer")
        LblSku.Text = Util.GetResxMessage("AppSkuLbl")
        LblName.Text = Util.GetResxMessage("AppProduct")

        GrpClientSearch.Text = Util.GetResxMessage("GrpClientSearch")
        GrpProductSearch.Text = Util.GetResxMessage("GrpProductSearch")
    End Sub

    ''' <summary>
    ''' Hooked by AddHandler on each create or edit form rather than by Handles. It reloads with
    ''' False whenever that form closes, whether or not anything was saved.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim s As New SW_MTCE_OBJECTS.TmtCustomersFindForm(ctx)
        ' The lookup's ShowDialog is used as returning the chosen customer object, and the code
        ' treats Nothing as no pick. That leaves the previous filter and text boxes untouched.
        Dim pickedCustomer As SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1 = s.ShowDialog()
        s.Dispose()
        If pickedCustomer IsNot Nothing Then
            customer = pickedCustomer

            TxtId.Text = customer.CST_ID
            TxtCustomer.Text = customer.CST_NAME
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cnl As New TMT_OWNERS
        ' A fresh TMT_OWNERS is filled from ctx.Owner through the service, and that object goes to
        ' the item lookup instead of ctx.Owner itself.
        service.CopyObject(ctx.Owner, cnl)

        Dim s As New FindTmtItemsForm(ctx, cnl)
        ' Same pattern as the customer lookup: a non-Nothing result replaces the Item filter and
        ' refreshes the product and SKU boxes.
        Dim pickedItem As SWInventory.VMT_ITEMS_VO1 = s.ShowDialog()
        s.Dispose()
        If pickedItem IsNot Nothing Then
            Item = pickedItem
            TxtProduct.Text = Item.MAI_DESCRIPTION
            TxtSku.Text = Item.MAI_SKU
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Search passes True, while reloads after closing or deleting pass False. The two
            ' cases therefore reach CCLPaginacionRegistroInicial with different flags.
            LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empty body; it exists because CCLIDatagridControl requires it.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    ''' <summary>
    ''' The first three columns get localized captions and pass True as the seventh argument. The id
    ''' columns after them use their field names as captions and pass False there. Column names must
    ''' match the record fields, and EMCI_ID must stay defined, because the delete handler reads
    ''' Row.Item("EMCI_ID").
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' CST_NAME is the only column declared with Ascendente order; every other column uses
            ' Descendente.
            CCLDatagridControl1.AgregarColumnas("CST_NAME", Util.GetResxMessage("TmtMarginCustomerNameLbl"), True, GetType(String),
                                             TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", Util.GetResxMessage("TmtExpnMarginItemNameLbl"), True, GetType(String),
                                             TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("EMCI_MARGIN_VALUE", Util.GetResxMessage("TmtExpnMarginItemMarginValueLbl"), True, GetType(Decimal),
                                             TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)

            CCLDatagridControl1.AgregarColumnas("EMCI_ID", "EMCI_ID", True, GetType(String),
                                             TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("EMCI_OWNER_ID", "EMCI_OWNER_ID", True, GetType(String),
                                                 TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("EMCI_DEPOT_ID", "EMCI_DEPOT_ID", True, GetType(String),
                                   TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("EMCI_CUSTOMER_ID", "EMCI_CUSTOMER_ID", True, GetType(String),
                       TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("CST_UID", "CST_UID", True, GetType(String),
                                               TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("EMCI_ITEM_ID", "EMCI_ITEM_ID", True, GetType(String),
                                           TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
            CCLDatagridControl1.AgregarColumnas("MAI_SKU", "MAI_SKU", True, GetType(String),
                              TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Tahoma)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            ' The button is disabled and the wait cursor shown for the duration of the query. The
            ' Finally block restores both even when the service throws, so a failed search never
            ' leaves Search disabled.
            BtnSearch.Enabled = False
            ' The count call repeats the list call's nine filter arguments, including the three
            ' Nothing positions. If one call changes without the other, the total the grid pages
            ' by would no longer describe the rows it shows.
            Cursor.Current = Cursors.WaitCursor
            ' The list and count calls get the customer and item filters. The paging start comes from
            ' CCLPaginacionRegistroInicial(Initialize), and the page size and sort order are read
            ' from the grid.
            CCLDatagridControl1.DataSource(Of VMT_EXPN_MARGIN_CST_ITM_VO1)(service.TmtExpnMarginCstItemsGetList(ctx.Owner.OWN_ID,
                                                                                                                ctx.Depot.DPT_ID,
                                                                                                                Nothing,
                                                                                                                customer.CST_UID,
                                                                                                                customer.CST_NAME,
                                                                                                                Nothing,
                                                                                                                Item.MAI_SKU,
                                                                                                                Item.MAI_DESCRIPTION,
                                                                                                                Nothing,
                                                                                                                CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                                                                                CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                                                                                CCLDatagridControl1.CCLOrdenamiento), service.TmtExpnMarginCstItemsGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Nothing, customer.CST_UID, customer.CST_NAME, Nothing, Item.MAI_SKU, Item.MAI_DESCRIPTION, Nothing)
                                                                                )
        Catch ex As Exception
            ' Query failures are shown to the user and not rethrown. Callers such as the delete
            ' handler therefore carry on after a failed reload.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Empty body; no combo-box columns are defined in LoadColumnas, and the interface requires the
    ''' method.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' The create form is modeless and shares this form's MDI parent, so this screen stays
            ' usable while it is open. Each click opens another instance with its own closing
            ' hook.
            Dim f As New CreateEditExpnMarginCstItemsForm(ctx, Util.ActionForm.CREATE)
            f.MdiParent = Me.MdiParent
            AddHandler f.FormClosing, AddressOf Form2_FormClosing
            f.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected DataRow goes to the edit form as is, so the form gets the hidden id
            ' columns registered in LoadColumnas.
            Dim f As New CreateEditExpnMarginCstItemsForm(ctx, Util.ActionForm.EDIT, Row)
            f.MdiParent = Me.MdiParent
            AddHandler f.FormClosing, AddressOf Form2_FormClosing
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' Button1 of a YesNo box is Yes, so pressing Enter confirms the delete. Any other
            ' answer skips the service call entirely.
            If MessageBox.Show(Util.GetResxMessage("TmtExpnMarginCstItemsDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' EMCI_ID is registered as a String column, so CInt converts its text, turning for
                ' example "42" into 42. A value that cannot convert throws and is reported through
                ' ShowError below.
                service.TmtExpnMarginCstItemsDelete(CInt(Row.Item("EMCI_ID")), ctx.UserName)

                ' The grid reloads before the success message appears, so the deleted row is
                ' already gone from the grid when the message shows.
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtExpnMarginCstItemsDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            ' This handler, like create, reports errors through CCLUtilidades.ShowError, whereas
            ' the edit and search paths use MessageBox directly.
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


End Class
