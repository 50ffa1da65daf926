' A maximized query screen that lists printers in a paged grid, filtered by an optional plant and
' by the name typed in TxtName. The form implements the grid control's interface: LoadColumnas
' defines the columns on load, and LoadDatos fetches one page plus a total count from the
' maintenance service. The chosen plant is held in oPlant, which is set through a lookup dialog,
' cleared by a second button and read on every LoadDatos call. Add, edit and delete come in as
' grid events, and each successful change reloads the grid with Initialize set to True.
Imports TorreVo
Imports System
Imports System.Resources

Public Class QueryTmtPrintersForm_Mod
    Implements CCLIDatagridControl

#Region "Atributes"
    ''' <summary>
    ''' Received in the constructor and passed on to the create/edit and plant lookup dialogs; its
    ''' UserName is sent with each delete.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Nothing means no plant filter, and LoadDatos then sends plant id 0.
    ''' </summary>
    Private oPlant As TMT_PLANTS
#End Region

#Region "Constructores"
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub
#End Region

#Region "BackGround"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private Plants As List(Of TMT_PLANTS_VL)

    ''' <summary>
    ''' Calling RunWorkerAsync on a busy BackgroundWorker throws InvalidOperationException, so a
    ''' repeated call is ignored instead.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy = True Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
#End Region

#Region "Methods"
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The Finally block undoes what the Load handler set: it re-enables BtnSearch, restores the
    ''' default cursor and puts focus on the name box.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Reads captions from the language resource file; the group box reuses the search button's
    ''' key.
    ''' </summary>
    Private Sub SetResources()
        Using resxSet As New ResXResourceSet(My.Resources.langFile)
            Me.Text = resxSet.GetString("TmtPrintersNameFrm")
            LblTitle.Text = resxSet.GetString("TmPrintersTitleQueryLbl")
            BtnSearch.Text = resxSet.GetString("AppSearchBtn")
            GrpSearch.Text = resxSet.GetString("AppSearchBtn")
            LblPlant.Text = resxSet.GetString("TmtPlantNameLbl")
            LblName.Text = resxSet.GetString("TmtPrintersNameLbl")
            LblPathMenu.Text = resxSet.GetString("TmtPrintersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Edit and delete start disabled and are only switched on by LoadDatos when it finds rows.
    ''' </summary>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub
#End Region

#Region "Form Events"
    ''' <summary>
    ''' BtnSearch is disabled and the wait cursor shown before the worker starts, because the
    ''' worker's completion handler is what restores them. Columns are defined here, but no data is
    ''' requested, so the grid stays empty until a search or the grid's own query event.
    ''' </summary>
    Private Sub QueryTmtDepartmentsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            LoadValuesForm()
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Both plant buttons are hidden first and then at most one is shown: 1 shows the lookup
    ''' button, 2 shows the clear button, and any other value leaves both hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Long)
        Try
            BtnPlants.Visible = False
            BtnPlantsSupr.Visible = False
            Select Case ActionShow
                Case 1
                    BtnPlants.Visible = True
                Case 2
                    BtnPlantsSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Datagrid Control Methods"
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first four columns get localized headers. PRT_ID, PLT_STATE and PRT_PLANT_ID use their
    ''' raw names as headers, are 80 wide and pass False as the seventh and eleventh arguments. The
    ''' delete handler needs the PRT_ID column, and the edit form receives the whole row.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("PRT_NAME", Util.GetResxMessage("TmtPrinterNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 180, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRT_DESCRIPTION", Util.GetResxMessage("TmtPrintersDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 200, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PLT_NAME", Util.GetResxMessage("TmtPlantNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRT_PORT", Util.GetResxMessage("TmtPrintersPortLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 200, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRT_ID", "PRT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PLT_STATE", "PLT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRT_PLANT_ID", "PRT_PLANT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoAplica, "", False, False, Nothing)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Initialize flag goes to CCLPaginacionRegistroInicial to choose the starting record.
    ''' Search, Enter, add, edit and delete pass True, while the grid's query event passes False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Dim oPlantId As Int64
            Dim preName As String
            Dim preDescription As String
            oPlantId = 0
            preName = ""
            preDescription = ""

            BtnSearch.Enabled = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' With no plant chosen, 0 is sent as the plant id. With a plant whose PLT_ID is 7,
            ' both service calls receive 7.
            If oPlant IsNot Nothing Then
                oPlantId = oPlant.PLT_ID
            End If
            preName = TxtName.Text
            ' The page query and the count query get the same plant id and name, so the grid's
            ' total matches the filter that produced its rows. Start record, page size and
            ' ordering come from the grid control itself.
            CCLDatagridControl1.DataSource(Of VMT_PRINTERS_VO1)(ServiceMaintenance.TmtPrintersGetByFilter(oPlantId, preName, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), ServiceMaintenance.TmtPrintersGetByFilterCount(oPlantId, preName))

            ' If the estimated total is 0, edit and delete stay off, so the delete handler is not
            ' reached with an empty grid.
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
            ' Runs on success or error, so the cursor and search button are never left in the busy
            ' state.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode passes no row. The grid is reloaded only when the dialog returns OK, so
            ' a cancelled dialog keeps the current page.
            Dim form As New CreateEditTmtPrintersForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If form.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode hands the selected DataRow to the dialog, including its hidden id columns.
            Dim form As New CreateEditTmtPrintersForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If form.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs in this order: the user confirms, the service checks
    ''' TmtPrintersEnabledToDeleted for the row's PRT_ID, then the printer is deleted under the
    ''' current user name and the grid reloads from its first page. If the check fails, an error box
    ''' is shown and nothing is deleted.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim resxSet As ResXResourceSet
            resxSet = New ResXResourceSet(My.Resources.langFile)
            ' The Using block disposes the resource set once the message boxes are done, including
            ' when an exception leaves the block.
            Using resxSet
                If MessageBox.Show(resxSet.GetString("TmtPrintersMsgBoxConfirmDeletedAlert"), resxSet.GetString("TmtPrintersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    Dim Validation As Boolean
                    ' PRT_ID is held as a String column and converted with CLng, so a non-numeric
                    ' value throws and ends up in the Catch below.
                    Validation = ServiceMaintenance.TmtPrintersEnabledToDeleted(CLng(Row("PRT_ID")))
                    If Validation Then
                        ServiceMaintenance.TmtPrintersDelete(CLng(Row("PRT_ID")), ctx.UserName)
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TmtPrintersMsgBoxDeletedSuccessAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        MessageBox.Show(resxSet.GetString("TmtPrintersMsgBoxDeletedAlert"), resxSet.GetString("TmtPrintersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown through the inner exception
            ' message, not CCLUtilidades.ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Restores the wait cursor set at the start, whether or not the user confirmed.
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid control; passing False lets the control decide the starting record
    ''' itself.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
#End Region

#Region "Control Events"
    Private Sub Search_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyUp
        ' Pressing Enter in the name box runs the same search as the button, starting from the
        ' first page.
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPlants_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlants.Click
        Try
            ' The lookup's ShowDialog returns the selected plant itself. The label changes and the
            ' clear button appears only when a plant came back with an OK result; otherwise the
            ' lookup button stays visible.
            Dim form As New FindTmtPlantsForm(ctx, Util.ActionForm.QUERY, True)
            oPlant = form.ShowDialog
            If (oPlant IsNot Nothing) AndAlso (form.DialogResult = DialogResult.OK) Then
                LblPlantValue.Text = oPlant.PLT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing oPlant removes the plant filter from the next LoadDatos call. The grid keeps its
    ''' current rows until the user searches again.
    ''' </summary>
    Private Sub BtnPlantsSupr_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlantsSupr.Click
        Try
            oPlant = Nothing
            LblPlantValue.Text = ""
            ShowCharBtns(1)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

End Class
