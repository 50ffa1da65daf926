' Searches the customers of the signed-in owner by name, contact, uid, state and code, and shows
' the matches in paged form in a shared grid control. On load, the form turns search off, shows
' the owner's name, starts a background worker that fetches the state types and result ranges, and
' defines the grid columns. When the worker finishes, it binds the state combo and turns search
' back on. Every search path (the button, Enter in a filter field, and the grid's own query event)
' ends in LoadDatos. The grid's add, edit and delete events open the create/edit dialog or run a
' delete check, then reload the grid.
Imports FensaLia
Imports TorreVo
Imports TorreVo.Controls
Imports System.Resources
Imports System.ComponentModel

Public Class QueryTmtCustomersForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Supplied by the caller. Its Owner gives the name label and the owner id that limits every
    ''' query, and its UserName is passed when a customer is deleted.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' DoWork fills StateTypes and ListRange on a pool thread, and RunWorkerCompleted reads
    ''' StateTypes back on the UI thread, so the fields are only safe to read after completion.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    'for combo box state
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    'for combo  box ranges
    Private ListRange As List(Of TMT_GET_RESULTS_VL)

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes captions into
    ''' the designer's controls. ctx is stored here so that the Load handler can read the owner.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        Me.ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is still running, so a
    ''' second call made during a fetch does nothing.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then

        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' This runs off the UI thread, so it only sets fields. A rethrown exception ends up in e.Error
    ''' of RunWorkerCompleted instead of crashing the form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes

            ListRange = ServiceMaintenance.TmtGetResults

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted


        Try
            ' Rethrowing the worker's error sends it to the same ShowError path as a binding
            ' failure. The combo is then left unbound, but Finally still turns search back on.
            If e.Error IsNot Nothing Then Throw e.Error

            ' An empty StateTypes list makes SelectedIndex = 0 throw ArgumentOutOfRangeException,
            ' which the Catch below shows. The first state becomes the default filter that
            ' LoadDatos sends.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)

        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default

            TxtName.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        ' The Using block disposes the resource set after the captions are read. A missing key
        ' yields Nothing, and the caption is set to that.
        Using resxRes As New ResXResourceSet(My.Resources.langFile)
            Me.Name = resxRes.GetString("TmtCustomerNameFrm")
            Me.Text = resxRes.GetString("TmtCustomerNameFrm")

            LblTitle.Text = resxRes.GetString("TmtCustomersTitleQueryLbl")

            BtnSearch.Text = resxRes.GetString("AppSearchBtn")
            ' The group box reuses the search button's caption key.
            GrpSearch.Text = resxRes.GetString("AppSearchBtn")

            LblOwner.Text = resxRes.GetString("TmtOwnerLbl")
            LblName.Text = resxRes.GetString("TmtCustomerNameLbl")
            LblContact.Text = resxRes.GetString("TmtCustomerContactNameLbl")
            LblUid.Text = resxRes.GetString("TmtCustomersUidLbl")
            LblState.Text = resxRes.GetString("TmtCustomersStateLbl")
            LblCode.Text = resxRes.GetString("TmtCustomersCodeLbl")
            LblPathMenu.Text = resxRes.GetString("TmtCustomersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Edit and delete stay off until a search returns rows, because LoadDatos is what turns them
    ''' on.
    ''' </summary>
    Private Sub LoadValuesForm()
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        LblOwnerValue.Text = ctx.Owner.OWN_NAME
    End Sub

#Region "Carga Datagrid"

    ''' <summary>
    ''' Search is turned off before the worker starts, so no query can run before the state combo is
    ''' bound. The worker is asynchronous, so the columns are defined while the fetch is still in
    ''' progress, and they exist before any search can run.
    ''' </summary>
    Private Sub QueryTmtInboundTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            BtnSearch.Enabled = False
            LoadValuesForm()
            StartWorker1()

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            Throw

        Finally
            TxtName.Focus()

        End Try
    End Sub

    ''' <summary>
    ''' This interface member is empty, so no custom buttons are added to the grid.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try

            ' CST_UID is the only column given TipoOrden.ASC, so it sets the initial sort that
            ' CCLOrdenamiento passes to each query.
            CCLDatagridControl1.AgregarColumnas("CST_UID", Util.GetResxMessage("TmtCustomersUidLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.ASC)
            CCLDatagridControl1.AgregarColumnas("CST_NAME", Util.GetResxMessage("TmtCustomerNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_CONTACT", Util.GetResxMessage("TmtCustomersContactLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CIT_NAME", Util.GetResxMessage("TmtCustomersCityLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_ADDRESS", Util.GetResxMessage("TmtCustomersAddressLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_PHONE1", Util.GetResxMessage("TmtCustomersPhone1Lbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_EMAIL", Util.GetResxMessage("TmtCustomersEmailLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            ' This longer overload makes CST_EDIFACT a checkbox column whose two states map to the
            ' stored values "Y" and "N".
            CCLDatagridControl1.AgregarColumnas("CST_EDIFACT", Util.GetResxMessage("AppEdifactLbl"), True, GetType(String), TipoCampoDataGridView.CheckBox, True, True, True, TipoOrden.NONE, True, True, 100, TipoDeLetra.Normal, 0, False, True, "Y", "N")
            CCLDatagridControl1.AgregarColumnas("CST_STATE", Util.GetResxMessage("TmtCustomersStateLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_CODE", Util.GetResxMessage("TmtCustomerCodeLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)

            CCLDatagridControl1.AgregarColumnas("STR_NAME", Util.GetResxMessage("TmtStrategiesNameFrm"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CSTC_NAME", Util.GetResxMessage("AppCategoryLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("OWN_NAME", Util.GetResxMessage("TmtOwnerLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("COUNT_STORES", Util.GetResxMessage("TmtCustomerCountStoresLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.NONE)

            ' From here on, the columns use their field names as captions and pass False as the
            ' seventh argument, where the displayed columns pass True. They carry keys such as
            ' CST_ID, which the delete handler reads from the row.
            CCLDatagridControl1.AgregarColumnas("CST_ID", "CST_ID", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_CITY_ID", "CST_CITY_ID", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CIT_STATE", "CIT_STATE", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_PHONE2", "CST_PHONE2", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CST_EAN13", "CST_EAN13", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)

            ' These id columns are typed Long, while every other column is a String.
            CCLDatagridControl1.AgregarColumnas("CST_OWNER_ID", "CST_OWNER_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("STR_ID", "STR_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)
            CCLDatagridControl1.AgregarColumnas("CSTC_ID", "CSTC_ID", True, GetType(Long), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.NONE)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one query from the filter controls and the grid's paging and sort state, then hands
    ''' the resulting page and count back to the grid. Initialize is passed to
    ''' CCLPaginacionRegistroInicial. New searches pass True, while re-queries after an edit or from
    ''' the grid pass False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos


        Try
            Dim sName As String = ""
            Dim lCount As Long
            Dim sState As String = ""
            Dim sUid As String = ""
            Dim sContact As String = ""

            ' Turning search off for the duration of the call stops the Enter handler from
            ' starting a second query. Finally turns it back on even when the query fails.
            BtnSearch.Enabled = False

            sName = TxtName.Text
            sUid = TxtUid.Text
            sContact = TxtContact.Text
            sState = CmbState.SelectedValue
            lCount = 0

            ' The owner id from ctx limits the results to the current owner. The filters are read
            ' straight from the controls, and the state filter is the combo's bound CODE value.
            Dim data As DataTable = ServiceMaintenance.TmtCustomersGetQueryString( _
                                            ctx.Owner.OWN_ID, _
                                            CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), _
                                            CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                            CCLDatagridControl1.CCLOrdenamiento(),
                                            lCount, _
                                            TxtName.Text, _
                                            TxtContact.Text, _
                                            TxtUid.Text, _
                                            CmbState.SelectedValue, _
                                            TxtCode.Text)

            ' lCount goes to the grid together with the page as the count the grid pages against.
            CCLDatagridControl1.DataSource(data, lCount)

            'Validar si deshabilita botones
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' The cursor is reset in Finally, so a failed query does not leave a busy cursor.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        'Se abre un formato de administración para agregar
        Try

            ' CREAR with no row opens the dialog empty. Only an OK result reloads, and the reload
            ' starts from the first page.
            Dim frm As New CreateEditTmtCustomersForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try

            ' EDITAR passes the selected row to prefill the dialog. After OK, LoadDatos(False)
            ' keeps the current page.
            Dim frm As New CreateEditTmtCustomersForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadDatos(False)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try


            'Obtener el mensaje de confirmación
            Using resxRes As New ResXResourceSet(My.Resources.langFile)
                Dim mensaje As String = resxRes.GetString("TmtCustomersMsgBoxConfirmDeletedAlert")
                Dim titulo As String = resxRes.GetString("TmtCustomersMsgBoxConfirmAlert")

                ' DialogResult.Yes and MsgBoxResult.Yes share the value 6, so this comparison
                ' holds when the user picks Yes. Yes is also the default button.
                Dim delete As Boolean = MessageBox.Show(mensaje, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = MsgBoxResult.Yes
                If delete = True Then

                    'Validar si no tiene Detalles
                    Dim response As Short = ServiceMaintenance.TmtCustomersEnabledToDeleted(Row.Item("CST_ID"))

                    If response = 0 Then 'Delete
                        ' The delete is recorded with the current user's name. After a successful
                        ' delete, the grid reloads from the first page.
                        ServiceMaintenance.TmtCustomersDelete(Row.Item("CST_ID"), ctx.UserName)
                        MessageBox.Show(resxRes.GetString("TmtCustomersResultDeletedAlert"), _
                                     resxRes.GetString("TmtCustomersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)


                        'Actualizar Grilla
                        LoadDatos(True)

                    Else 'response 1 o mas detalles asociados, no es posible eliminar
                        Select Case response
                            Case 1
                                MessageBox.Show(resxRes.GetString("TmtCustomersMsgBoxDeleted1Alert"), _
                                resxRes.GetString("TmtCustomersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case 2
                                MessageBox.Show(resxRes.GetString("TmtCustomersMsgBoxDeleted2Alert"), _
                               resxRes.GetString("TmtCustomersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Select

                    End If

                End If
            End Using

        Catch ex As Exception
            ' Errors from the check or the delete are shown through GetInnerExceptionMessage2 in a
            ' plain message box, unlike the ShowError used elsewhere.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' This handles the grid's own request for data. It passes False so that the grid's current
    ''' position is kept.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try

            LoadDatos(False)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five filter controls. Only Enter, and only while search is on, starts
    ''' a new search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles _
            TxtName.KeyUp, TxtContact.KeyUp, TxtUid.KeyUp, CmbState.KeyUp, TxtCode.KeyUp
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' A new search always restarts at the first page. Any exception that escapes LoadDatos is
    ''' swallowed here with no message.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
