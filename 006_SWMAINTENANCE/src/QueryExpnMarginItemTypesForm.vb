' Lists expense margin item types in a paged grid, filtered by an item type picked from a combo
' and by a typed value, and opens a separate create/edit form or deletes rows on request. The
' constructor keeps the security context and builds a service; every later query and change passes
' the context's owner and depot IDs to that service. On load, the edit and delete buttons are
' disabled and the grid columns are defined. Searches, grid requests and closed edit forms all
' funnel into LoadDatos, which runs a list query and a matching count query and then re-enables
' the buttons only when rows come back.
Imports TorreVo.CCLDatagridControl
Imports System.Windows.Forms
Public Class QueryExpnMarginItemTypesForm
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Kept for the constructor's lifetime; its Owner, Depot and UserName values scope every
    ''' service call made by this form.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private chkChange As Boolean
    Private cmbChange As Boolean
    Private cmbEstadoC As Boolean
    Private o As TMT_EXPN_MARGIN_ITEM_TYPES

    ''' <summary>
    ''' The context must be ready before SetResources runs, because the combo fill below already
    ''' queries the service with its owner and depot.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service()
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtExpnMarginItemTypesTitleFrm")
        LblTitle.Text = Util.GetResxMessage("TmtExpnMarginItemTypesTitleFrm")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        GrpSearch.Text = Util.GetResxMessage("AppSearchBtn")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblValue.Text = Util.GetResxMessage("AppValueLbl")

        ' The combo list starts with a "-" entry whose ID is 0, followed by the item types the
        ' service returns for the current owner and depot; selecting index 0 shows that entry, so
        ' the first search is not filtered by item type.
        Dim VMT_ITEM_TYPES_VO As VMT_ITEM_TYPES_VO1
        Dim list As List(Of VMT_ITEM_TYPES_VO1) = New List(Of VMT_ITEM_TYPES_VO1)
        VMT_ITEM_TYPES_VO = New VMT_ITEM_TYPES_VO1
        VMT_ITEM_TYPES_VO.ITT_DESCRIPTION = "-"
        VMT_ITEM_TYPES_VO.ITT_ID = CLng(0)
        list.Add(VMT_ITEM_TYPES_VO)
        list.AddRange(service.TmtExpnMarginItemTypesGetCmbList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID))
        CmbName.DataSource = list
        CmbName.DisplayMember = "ITT_DESCRIPTION"
        CmbName.ValueMember = "ITT_ID"
        CmbName.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Edit and delete stay disabled until LoadDatos finds at least one row.
    ''' </summary>
    Private Sub LoadValuesForm()
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    ''' <summary>
    ''' Buttons are disabled first and the columns defined next, so the grid is set up before any
    ''' search can fill it.
    ''' </summary>
    Private Sub QueryQualityStatesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds no custom buttons; the body exists only because the grid interface requires it.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    ''' <summary>
    ''' Defines four columns: description, margin value (Decimal) and the two Int64 IDs. The delete
    ''' handler reads the row's MITT_ID field by this same name, so renaming that column would break
    ''' deletion.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            Me.CCLDatagridControl1.AgregarColumnas("MITT_ITEMTYPE_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, System.Type.GetType("System.String"), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascending, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            Me.CCLDatagridControl1.AgregarColumnas("MITT_MARGIN_VALUE", Util.GetResxMessage("AppValueLbl"), True, System.Type.GetType("System.Decimal"), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descending, True, True, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            Me.CCLDatagridControl1.AgregarColumnas("MITT_ID", "MITT_ID", True, System.Type.GetType("System.Int64"), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
            Me.CCLDatagridControl1.AgregarColumnas("MITT_ITEMTYPE_ID", "MITT_ITEMTYPE_ID", True, System.Type.GetType("System.Int64"), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descending, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is True from the search button and the Enter key, and False for refreshes after a
    ''' delete, after an edit form closes, or when the grid asks for data. It is passed to the
    ''' grid's paging start.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Try
                Dim numID As String = Nothing
                ' With the "-" entry selected, SelectedValue is 0, and VB compares 0 as equal to
                ' Nothing, so numID stays Nothing. CLng(Nothing) then sends 0 to the service.
                ' Picking an item with ID 7 sends 7.
                If CmbName.SelectedValue = Nothing Then
                    numID = Nothing
                Else
                    numID = CStr(CmbName.SelectedValue)
                End If

                Dim numValue As String = Nothing
                ' An empty text box equals Nothing under VB string comparison, so CLng sends 0.
                ' Text such as "15" becomes 15. Non-numeric text makes CLng throw, and the inner
                ' Catch shows that message.
                If TxtValue.Text = Nothing Then
                    numValue = Nothing
                Else
                    numValue = TxtValue.Text
                End If

                ' The list call and the count call get the same owner, depot, ID and value
                ' filters, so the page contents and the total the grid uses for paging come from
                ' one consistent query.
                Me.CCLDatagridControl1.DataSource(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)(service.TmtExpnMarginItemTypesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CLng(numID), CLng(numValue),
                    Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, Me.CCLDatagridControl1.CCLOrdenamiento("")),
                    service.TmtExpnMarginItemTypesGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CLng(numID), CLng(numValue)))
                If Me.CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                    Me.CCLDatagridControl1.CCLBotonEditar.Enabled = True
                    Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = True
                Else
                    Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
                    Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Has no combo column details to load; the handler only rethrows, so the Load handler would
    ''' report any error.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared create/edit form in CREATE mode with no row, as a sibling under the same
    ''' MDI parent.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim form As CreateEditExpnMarginItemTypesForm = New CreateEditExpnMarginItemTypesForm(ctx, Util.ActionForm.CREATE, Nothing)
            form.MdiParent = Me.MdiParent
            ' Each opened form gets its own closing handler, so the grid reloads when any of them
            ' closes.
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception
            Dim mensajeError As String = ex.Message
            TorreVo.CCLUtilidades.ShowError(mensajeError)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' EDIT mode passes the selected DataRow so the form can start from its values.
            Dim form As CreateEditExpnMarginItemTypesForm = New CreateEditExpnMarginItemTypesForm(ctx, Util.ActionForm.EDIT, Row)
            form.MdiParent = Me.MdiParent
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception
            Dim mensajeError As String = ex.Message
            TorreVo.CCLUtilidades.ShowError(mensajeError)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' Nothing is deleted unless the user answers Yes. Yes is also the default button.
            If MessageBox.Show(Util.GetResxMessage("TmtExpnMarginItemTypesDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"),
             MessageBoxButtons.YesNo, MessageBoxIcon.Warning,
             MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' Deletion is by the row's MITT_ID and is recorded with the context's user name.
                ' The grid is then reloaded with Initialize False before the success message
                ' appears.
                service.TmtExpnMarginItemTypesDelete(CInt(Row.Item("MITT_ID")), ctx.UserName)
                LoadDatos(False)
                MessageBox.Show(Util.GetResxMessage("TmtExpnMarginItemTypesDeleteMessage"), Util.GetResxMessage("AppMessage"),
          MessageBoxButtons.OK, MessageBoxIcon.Information,
          MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            Dim mensajeError As String = ex.Message
            TorreVo.CCLUtilidades.ShowError(mensajeError)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid control itself; reloads with Initialize False rather than starting a
    ''' fresh search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            Dim mensajeError As String = ex.Message
            TorreVo.CCLUtilidades.ShowError(mensajeError)
        End Try
    End Sub
    ''' <summary>
    ''' Attached to each create/edit form when it opens; refreshes the list as that form closes, so
    ''' saved changes show up.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' Pressing Enter in either filter field starts a fresh search, exactly like the search button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtValue.KeyUp, CmbName.KeyUp
        If (e.KeyCode.Equals(Keys.Enter)) Then
            LoadDatos(True)
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
