' Lets the user search platform areas by name and state, page through the results in a
' CCLDatagridControl grid, and start create, edit or delete actions on a row. On load the form
' disables searching, fetches the state list on a BackgroundWorker, and binds it to the state
' combo when the worker completes, which also re-enables the search button. Searches, grid data
' requests and confirmed create or edit dialogs all go through LoadDatos, which sends the name and
' selected state code to the maintenance service for one page of rows plus a total count. The
' security context given to the constructor is passed to the create/edit form and supplies the
' user name recorded on deletion.
Imports System.Resources
Imports TorreVo

Public Class QueryTlyPlatformsAreasForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Passed on to the create/edit dialog and read for UserName when a row is deleted.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Every data read, count, delete check and delete on this form goes through this one service
    ''' instance.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private oPlatformsAreas As VLY_PLATFORMS_VO1
    '====================================================================
    '[CONSTRUCTOR]
    '====================================================================
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New()
        'Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        ' Has to run after InitializeComponent, because it writes into the designer-created labels
        ' and buttons.
        SetResources()
        oPlatformsAreas = New VLY_PLATFORMS_VO1
    End Sub
#Region "ASYNCRONO"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Public Sub StartWorker1()
        ' A second call while the state list is still loading is ignored rather than starting
        ' another run.
        If BackgroundWorker1.IsBusy = True Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

            ' This runs off the UI thread, so it only fills the field and leaves the controls
            ' alone. Any error is passed on to RunWorkerCompleted, and StateTypes then stays Nothing.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' The error is only reported here; the binding below still runs with whatever
            ' StateTypes holds.
            If e.Error IsNot Nothing Then TorreVo.CCLUtilidades.ShowError(e.Error)
            ' When the load failed, StateTypes is Nothing, so this line throws and the empty Catch
            ' below swallows it, leaving the combo unbound.
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Preselects the first state; with an empty list this assignment throws and is
            ' swallowed the same way.
            CmbState.SelectedIndex = 0

        Catch

        Finally
            ' Runs whether or not binding succeeded, so the search button set disabled in the Load
            ' handler is always turned back on.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

#End Region
    '[SET LENGUAJE RESOURCES]
    Private Sub SetResources()
        ' Every text is read from the language resource file, and the set is disposed as soon as
        ' the labels are filled.
        Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TlyPlatformsAreasNameFrm")
            Me.LblTitle.Text = rm.GetString("TlyPlatformsAreasTitleQueryLbl")
            Me.BtnSearch.Text = rm.GetString("AppSearchBtn")
            ' The group box reuses the search button's resource key.
            Me.GrpSearch.Text = rm.GetString("AppSearchBtn")
            Me.LblName.Text = rm.GetString("TlyPlatformsAreasNameLbl")
            Me.LblState.Text = rm.GetString("TlyPlatformsAreasStateLbl")
            Me.LblPathMenu.Text = rm.GetString("TlyPlatformsAreasPathMenuLbl")

        End Using
    End Sub

    Private Sub LoadValuesForm()

        ' No rows are loaded yet, so edit and delete start disabled until LoadDatos finds results.
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    Private Sub QueryTlyPlatformsAreasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The worker's completion handler undoes this and the wait cursor once the state list
            ' is bound.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ' Returns at once, so the grid setup below runs while the state list is still being
            ' fetched.
            StartWorker1()

            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; this form adds no custom buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the first four columns get translated headers, and PTA_CODE carries the ascending sort
    ''' order. The last four use their field names as headers and differ from the first four in two
    ''' Boolean arguments and width.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try

            With CCLDatagridControl1
                .AgregarColumnas("PTA_CODE", Util.GetResxMessage("TlyPlatformsAreasCodeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("DPT_NAME", Util.GetResxMessage("TmtDepotNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.NoDefinido, True, True, 150, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("PTA_DESCRIPTION", Util.GetResxMessage("TlyPlatformsAreasNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.NoDefinido, True, True, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("PTA_STATE", Util.GetResxMessage("TlyPlatformsAreasStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.NoDefinido, True, True, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)

                .AgregarColumnas("DPT_CODE", "DPT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.NoDefinido, True, False, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                .AgregarColumnas("DPT_STATE", "DPT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.NoDefinido, True, False, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)

                .AgregarColumnas("PTA_DEPOT_ID", "PTA_DEPOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.NoDefinido, True, False, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)
                ' The delete handler reads PTA_ID from the row it receives and converts it with
                ' CLng.
                .AgregarColumnas("PTA_ID", "PTA_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.NoDefinido, True, False, 80, TorreVo.Controls.TipoDeLetra.Vertical, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False, Nothing)

            End With
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean goes to CCLPaginacionRegistroInicial; callers pass True for a new search or
    ''' after a create or edit, and False when the grid itself asks for data or after a delete.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos

        Try
            Dim Name As String = ""
            Dim State As String = ""

            Name = TxtName.Text
            ' This is the CODE value of the chosen state, because ValueMember was set to CODE when
            ' the combo was bound.
            State = CStr(CmbState.SelectedValue)

            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' Two service calls with the same name and state filter: one returns the current page
            ' using the grid's start row, page size and sort, the other returns the total match
            ' count the grid uses for paging.
            CCLDatagridControl1.DataSource(Of VLY_PLATFORMS_AREAS_VO1)(ServiceMaintenance.TlyPlatformsAreasGetByFilter(Name, State, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), ServiceMaintenance.TlyPlatformsAreasGetByFilterCount(Name, State))

            ' Edit and delete are only usable when the filter matched at least one row; otherwise
            ' both stay disabled.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True

            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False

            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Restored in Finally so a failed search does not leave the form locked with a wait
            ' cursor.
            BtnSearch.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; no column here needs combo-box details.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            Dim frmTlyPlatformsAreas As CreateEditTlyPlatformsAreasForm_Mod
            ' Opened in create mode with no source row; the grid is reloaded only if the dialog
            ' returns OK.
            frmTlyPlatformsAreas = New CreateEditTlyPlatformsAreasForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If frmTlyPlatformsAreas.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try

            ' Opened in edit mode on the selected DataRow, reloading the grid only on OK.
            Dim frmTlyPlatformsAreas As New CreateEditTlyPlatformsAreasForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If frmTlyPlatformsAreas.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try

            Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)

                ' Nothing happens unless the user answers Yes.
                If System.Windows.Forms.MessageBox.Show(rm.GetString("TlyPlatformsAreasMsgBoxConfirmDeletedAlert"), rm.GetString("TlyPlatformsAreasMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' The service is asked first whether this area may be deleted; the delete call
                    ' below only runs when it answers True.
                    Dim IsDeleted As Boolean = ServiceMaintenance.TlyPlatformsAreasEnabledToDeleted(CLng(Row.Item("PTA_ID")))
                    If IsDeleted Then
                        ServiceMaintenance.TlyPlatformsAreasDelete(CLng(Row.Item("PTA_ID")), ctx.UserName)
                        System.Windows.Forms.MessageBox.Show(Util.GetResxMessage("TmtTerminalsMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' Passes False so the reload uses False for the page start rather than the
                        ' new-search value.
                        LoadDatos(False)

                    Else
                        System.Windows.Forms.MessageBox.Show(rm.GetString("TlyPlatformsAreasMsgBoxDeletedAlert"), rm.GetString("TlyPlatformsAreasMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Delete failures are shown with the inner-exception message instead of through
            ' ShowError as the other handlers do.
            System.Windows.Forms.MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid when it needs rows again, as when paging or sorting.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the name box or the state combo runs a new search, just as the search
    ''' button does.
    ''' </summary>
    Private Sub Search_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyUp, CmbState.KeyUp
        If (e.KeyCode.Equals(Keys.Enter)) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try

            ' LoadDatos already reports its own errors, so this Catch has nothing left to handle.
            LoadDatos(True)
        Catch ex As Exception

        End Try

    End Sub
End Class
