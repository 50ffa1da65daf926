' Lists expense margin items for the current owner and depot in a paged grid, and opens editing or
' deletion from that grid. The security context given to the constructor supplies the owner and
' depot filters and the user name sent with deletes. The service built there performs every query.
' The grid columns are defined on load, but rows appear only after a search by SKU, started by the
' search button or by Enter in a text box. A find dialog can fill the SKU box, and the list
' reloads after a delete or whenever a create/edit form closes.
Imports TorreVo.Controls
Imports FensaLia
Imports TorreVo
Imports PrivaTo
Imports SW_MTCE_OBJECTS

Public Class QueryExpnMarginItemForm
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Kept from the constructor. LoadDatos reads its Owner.OWN_ID and Depot.DPT_ID, and the delete
    ''' handler reads its UserName, so it must be set before any of them runs.
    ''' </summary>
    Private ctx As SecurityContext
    Private service As IService
    Private chkChange As Boolean
    Private cmbChange As Boolean
    Private o As VMT_EXPN_MARGIN_ITEMS_VO1
    ''' <summary>
    ''' Holds the item picked in the find dialog, or Nothing when none was chosen; only its SKU
    ''' reaches the query, through TxtSku.
    ''' </summary>
    Private Item As SWInventory.VMT_ITEMS_VO1

    Public Sub New(ByRef ctx As SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized 'se obliga el maximizado a todos los formularios


        Me.ctx = ctx
        service = New Service()

        ' Labels are set here, after InitializeComponent has created the controls they write to.
        SetResources()

    End Sub

    Private Sub QueryExpnMarginItemForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Columns must exist before LoadDatos binds rows; no data is fetched on load, so the
            ' grid stays empty until a search.
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtExpnMarginItemNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtExpnMarginItemNameFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblName.Text = Util.GetResxMessage("AppProductLbl")
        LblSku.Text = Util.GetResxMessage("AppSkuLbl")

        GrpProductSearch.Text = Util.GetResxMessage("GrpProducteSearch")
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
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
            ' The four id columns are registered so each row carries EMIT_ID, which the delete
            ' handler reads and the edit form receives in its row. They differ from the SKU,
            ' description and margin columns only in the seventh argument.
            CCLDatagridControl1.AgregarColumnas("EMIT_ID", "EMIT_ID", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMIT_ITEM_ID", "EMIT_ITEM_ID", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMIT_DEPOT_ID", "EMIT_DEPOT_ID", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("EMIT_OWNER_ID", "EMIT_OWNER_ID", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("MAI_SKU", "MAI_SKU", True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)
            ' The margin column is typed Decimal, as the margin is stored.
            CCLDatagridControl1.AgregarColumnas("EMIT_MARGIN_VALUE", Util.GetResxMessage("AppMarginValueLbl"), True, GetType(Decimal), TipoCampoDataGridView.Text, True, True, True, TipoOrden.IDENTIFIER, True, True, 100, TipoDeLetra.NORMAL, 0, False, False, "A", "I", "", False, CCLBoolean.Unknow, "", False, False, Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try

            ' Disabling the button blocks a second search while this one runs; the Finally block
            ' re-enables it and restores the cursor even when the service call throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The page query and the count get the same filters: owner, depot, SKU text and the
            ' fixed 0/Nothing/0 values. Only the page call adds the grid's start row, page size
            ' and ordering, and the count, converted to Long, gives the grid the total across
            ' pages. Initialize goes to the start-row call: True from a new search, False from the
            ' refreshes after a delete or a closing child form.
            CCLDatagridControl1.DataSource(Of VMT_EXPN_MARGIN_ITEMS_VO1)(service.TmtExpnMarginItemsGetList( _
                ctx.Owner.OWN_ID, _
                ctx.Depot.DPT_ID, _
                0, _
                TxtSku.Text, _
                Nothing, _
                0, _
                CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), _
                CCLDatagridControl1.CCLPaginacionCantidadRegistros, _
                CCLDatagridControl1.CCLOrdenamiento),
            CLng(service.TmtExpnMarginItemsGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, TxtSku.Text, Nothing, 0)))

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
            ' A create form gets Nothing as its row, while the edit handler passes the selected
            ' row.
            Dim frm As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.CREATE, Nothing)
            frm.MdiParent = MdiParent

            ' The child form is shown without blocking, so the list is refreshed from its
            ' FormClosing event, which fires whether the form saved or not.
            AddHandler frm.FormClosing, New FormClosingEventHandler(AddressOf Form2_FormClosing)

            frm.Show()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim frm As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.EDIT, Row)
            frm.MdiParent = MdiParent


            AddHandler frm.FormClosing, New FormClosingEventHandler(AddressOf Form2_FormClosing)

            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            If MessageBox.Show(Util.GetResxMessage("TmtExpnMarginItemDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                ' The id comes from the EMIT_ID cell of the grid's current row, converted with
                ' CInt, and the context's user name is sent with it. The reload with False
                ' follows, so the deleted row is gone before the confirmation message shows.
                service.TmtExpnMarginItemDelete(CInt(CCLDatagridControl1.CCLDataGridView.Item("EMIT_ID", CCLDatagridControl1.CCLDataGridView.CurrentRow.Index).Value), ctx.UserName)
                Me.LoadDatos(False)

                MessageBox.Show(Util.GetResxMessage("TmtExpnMarginItemDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        Me.LoadDatos(False)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' A copy of the context's owner, made by service.CopyObject, is handed to the find dialog
        ' rather than ctx.Owner itself.
        Dim ownerToSearch As New TMT_OWNERS

        service.CopyObject(ctx.Owner, ownerToSearch)

        Dim findItemsForm As New FindTmtItemsForm(ctx, ownerToSearch)
        ' ShowDialog here returns the chosen item; the dialog is disposed right after, since it is
        ' not shown again.
        Item = findItemsForm.ShowDialog
        findItemsForm.Dispose()

        If Item IsNot Nothing Then
            TxtProduct.Text = Item.MAI_DESCRIPTION
            ' Only TxtSku is passed to the search; the description in TxtProduct is for display.
            TxtSku.Text = Item.MAI_SKU
        End If

    End Sub

    Private Sub Search_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSku.KeyUp, TxtProduct.KeyUp
        ' Enter in either box starts a fresh search, the same as the search button.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub
End Class
