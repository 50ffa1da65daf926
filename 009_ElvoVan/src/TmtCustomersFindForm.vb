Imports FensaLia
Imports TorreVo
Imports TorreVo.Controls

''' <summary>
''' Customer search dialog: filters the session owner's customers by name, contact, UID and state,
''' pages them in the grid, and its ShowDialog returns the chosen customer, or Nothing when the
''' dialog is closed without a choice.
''' </summary>
''' <summary>
''' The customer search the outbound screens open (orders, waybills): customers of the session's owner by
''' name, contact, NIT and state; ShowDialog returns the chosen one, or Nothing.
''' </summary>
Public Class TmtCustomersFindForm
    Implements CCLIDatagridControl

    Private ctx As SecurityContext
    Private service As IServiceOutbound = New ServiceOutbound()
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Customers As New List(Of VMT_CUSTOMERS_VO1)
    Private o As VMT_CUSTOMERS_VO1

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        Me.ctx = _ctx
    End Sub

    ''' <summary>
    ''' Shows the search and returns the customer chosen with Select (or a double click).
    ''' </summary>
    Public Shadows Function ShowDialog() As VMT_CUSTOMERS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub TmtCustomersFindForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search waits for the state list, which the worker loads.
            BtnSearch.Enabled = False
            BtnSelect.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LoadColumnas()
            LoadBotonesPersonalizados()
            AddHandler CCLDatagridControl1.CCLDataGridView.CellDoubleClick, AddressOf Grid_CellDoubleClick
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        StateTypes = service.TmtStateTypes()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        CCLDatagridControl1.CCLBotonAgregar.Visible = False
        CCLDatagridControl1.CCLBotonEditar.Visible = False
        CCLDatagridControl1.CCLBotonEliminar.Visible = False
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        CCLDatagridControl1.AgregarColumnas("CST_UID", "NIT / UID", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 120)
        CCLDatagridControl1.AgregarColumnas("CST_NAME", "Nombre", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 250)
        CCLDatagridControl1.AgregarColumnas("CST_CONTACT", "Contacto", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 160)
        CCLDatagridControl1.AgregarColumnas("CST_ADDRESS", "Dirección", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 180)
        CCLDatagridControl1.AgregarColumnas("CST_PHONE1", "Teléfono", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 100)
        CCLDatagridControl1.AgregarColumnas("CST_CODE", "Código", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 80)
        CCLDatagridControl1.AgregarColumnas("CST_STATE", "Estado", True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, False, False, 60)
        ' The chosen row is found again by its id.
        CCLDatagridControl1.AgregarColumnas("CST_ID", "CST_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ascendente, False, False, 60)
    End Sub

    ''' <summary>
    ''' Queries one page with the filters; Initialize starts again at the first page. The list and
    ''' the count get the same filters so that the grid's total agrees with its pages.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim state As String = If(CmbState.SelectedValue, "").ToString()
            Customers = service.TmtCustomersGetByFilter(CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                        CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                        CCLDatagridControl1.CCLOrdenamiento("CST_NAME Asc"),
                                                        ctx.Owner.OWN_ID, TxtName.Text, TxtContact.Text, TxtUid.Text, state)
            CCLDatagridControl1.DataSource(Of VMT_CUSTOMERS_VO1)(Customers,
                service.TmtCustomersGetCountByFilter(ctx.Owner.OWN_ID, TxtName.Text, TxtContact.Text, TxtUid.Text, state))
            BtnSelect.Enabled = Customers.Count > 0
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        LoadDatos(False)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub

    Private Sub TxtFilter_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtContact.KeyUp, TxtUid.KeyUp
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then LoadDatos(True)
    End Sub

    ''' <summary>
    ''' Takes the customer of the current grid row and closes the dialog with OK.
    ''' </summary>
    Private Sub SelectCustomer()
        Dim row As DataGridViewRow = CCLDatagridControl1.CCLDataGridView.CurrentRow
        If row Is Nothing Then Return
        Dim id As Long = CLng(row.Cells("CST_ID").Value)
        o = Customers.FirstOrDefault(Function(c) c.CST_ID = id)
        If o Is Nothing Then Return
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        SelectCustomer()
    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex >= 0 Then SelectCustomer()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        o = Nothing
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
