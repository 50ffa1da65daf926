' Edits one strategy header (name, description, active state and default flag) and maintains its
' lines in a paged grid. The constructor builds a MaintenanceContext that the lines DAO and the
' grid share. Load fills the header object from the passed DataRow or creates a blank one, and
' Save sends it to the service. In create mode the grid stays disabled until that first save
' returns an STR_ID for new lines to point to. Grid events then add, change and delete lines keyed
' by SST_ID, and the lines list holds the page last loaded from the service.
Imports FensaLia
Imports Util


Public Class CreateEditTobStrategiesForm
    Implements TorreVo.CCLIDatagridControl

    Private ctx As SecurityContext
    Private service As IService
    Private action As Util.ActionForm
    ''' <summary>
    ''' Shared unit of work: the DAO, the grid (through CCLContexto) and the delete and edit
    ''' handlers all use it, and a Save in edit mode calls SaveChanges on it to persist the tracked
    ''' line edits.
    ''' </summary>
    Private context As MaintenanceContext
    Private TobStrategyLinesDao As TobStrategyLinesDao
    Private LinesCreate As TOB_STRATEGY_LINES
    ''' <summary>
    ''' Strategy header being edited; its STR_ID scopes every line query and becomes the
    ''' SST_STRATEGY_ID of each new line.
    ''' </summary>
    Private o As VOB_STRATEGIES_VO1

    ''' <summary>
    ''' Source row when opened for editing, Nothing in create mode; Load reads the header fields
    ''' from it.
    ''' </summary>
    Private _Row As DataRow
    ''' <summary>
    ''' Lines of the page currently loaded, replaced by each LoadDatos call and kept in step with
    ''' grid deletions and edits by SST_ID.
    ''' </summary>
    Private lines As List(Of VOB_STRATEGY_LINES_VO1)


    Private Strategy As Long
    ''' <summary>From the menu: a new strategy.</summary>
    Public Sub New(ByRef ctx As SecurityContext)
        ' Opened from the menu, so there is no source row and the form starts in create mode.
        Me.New(ctx, Util.ActionForm.CREATE)
    End Sub
    Public Sub New(ByRef ctx As SecurityContext, action As Util.ActionForm, Optional Row As DataRow = Nothing)
        ' The context must exist before the DAO is built, because the DAO is handed this same
        ' instance.
        context = New MaintenanceContext
        Me.TobStrategyLinesDao = New TobStrategyLinesDao(context)
        LinesCreate = New TOB_STRATEGY_LINES


        o = New VOB_STRATEGIES_VO1
        _Row = Nothing
        lines = New List(Of VOB_STRATEGY_LINES_VO1)
        Strategy = 0


        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        service = New Service()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Me.ctx = ctx
        ' Stored before SetResources, which picks the create or update title from it.
        Me.action = action
        _Row = Row
        SetResources()

    End Sub

    Private Sub CreateObject()
        o = New VOB_STRATEGIES_VO1
        ' A new header takes its owner and depot from the security context, since the form has no
        ' fields for them.
        o.STR_OWNER_ID = ctx.Owner.OWN_ID
        o.STR_DEPOT_ID = ctx.Depot.DPT_ID
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first. In edit mode it reloads the first page of
    ''' lines. In create mode the grid buttons stay off because CrearTobStrategyLines needs
    ''' o.STR_ID, which only exists after the first Save.
    ''' </summary>
    Private Sub CreateEditLpnSettingsForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            If action = ActionForm.CREATE Then
                CCLDatagridControl.CCLBotonAgregar.Enabled = False
                CCLDatagridControl.CCLBotonEditar.Enabled = False
                CCLDatagridControl.CCLBotonEliminar.Enabled = False
            Else
                LoadDatos(True)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CreateEditTobStrategiesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()

            LoadBotonesPersonalizados()

            If action = Util.ActionForm.CREATE Then
                CreateObject()
            Else

                ' Edit mode: copies the header from the source row. Only STR_DESCRIPTION is
                ' checked for DBNull, so it may be empty while the other columns are read
                ' directly.
                o.STR_ID = _Row("STR_ID")
                o.STR_NAME = _Row("STR_NAME")
                o.STR_DESCRIPTION = If(IsDBNull(_Row("STR_DESCRIPTION")), Nothing, _Row("STR_DESCRIPTION"))
                o.STR_STATE = _Row("STR_STATE")
                o.STR_DEFAULT = _Row("STR_DEFAULT")

                TxtName.Text = o.STR_NAME
                TxtDescription.Text = o.STR_DESCRIPTION

                ' Flag mapping: STR_STATE "A" means active and STR_DEFAULT "Y" means default, the
                ' same codes BtnSave_Click writes back.
                ChkState.Checked = (o.STR_STATE = "A")
                ChkDefault.Checked = (o.STR_DEFAULT = "Y")

            End If



        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()
        If action = ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage(("TobStrategiesNameCreateFrm"))
            Me.LblTitle.Text = Util.GetResxMessage(("TobStrategiesNameCreateFrm"))
        Else
            Me.Text = Util.GetResxMessage(("TobStrategiesNameUpdateFrm"))
            Me.LblTitle.Text = Util.GetResxMessage(("TobStrategiesNameUpdateFrm"))
        End If
        Me.BtnSave.Text = Util.GetResxMessage(("AppSaveBtn"))
        Me.BtnClose.Text = Util.GetResxMessage(("AppCloseBtn"))
        Me.LblName.Text = Util.GetResxMessage(("AppNameLbl"))
        Me.LblDescription.Text = Util.GetResxMessage(("AppDescriptionLbl"))
        Me.LblState.Text = Util.GetResxMessage(("AppStateLbl"))
        Me.LblDefault.Text = Util.GetResxMessage(("AppDefaultLbl"))

        Me.BtnSave.Visible = True
    End Sub

    Private Function ValidateFields()
        Try

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            If ValidateFields() Then
                o.STR_NAME = TxtName.Text
                o.STR_DESCRIPTION = TxtDescription.Text
                ' Each checkbox maps to a pair of codes, "A"/"I" for state and "Y"/"N" for
                ' default, matching how Load reads them.
                o.STR_STATE = IIf(ChkState.Checked, "A", "I")
                o.STR_DEFAULT = IIf(ChkDefault.Checked, "Y", "N")

                If action = ActionForm.CREATE Then

                    If MessageBox.Show(Util.GetResxMessage("TobStrategiesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ' The service returns the new key. Storing it in o.STR_ID lets the
                        ' following LoadDatos and any new lines refer to this strategy.
                        o.STR_ID = service.TobStrategiesCreate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TobStrategiesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        CCLDatagridControl.CCLBotonAgregar.Enabled = True
                        CCLDatagridControl.CCLBotonEditar.Enabled = True
                        CCLDatagridControl.CCLBotonEliminar.Enabled = True
                        LoadDatos(False)
                        LoadColumnas()
                        ' Switching to EDIT makes the next Save update instead of creating a
                        ' second strategy, and lets Activated reload the grid from now on.
                        action = ActionForm.EDIT
                    End If


                Else

                    If MessageBox.Show(Util.GetResxMessage("TobStrategiesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        service.TobStrategiesUpdate(o, ctx.UserName)
                        ' SaveChanges also commits any line edits that ModificarTobStrategyLines
                        ' applied to entities tracked by the shared context, so cell changes
                        ' persist only through a confirmed Save in edit mode.
                        context.SaveChanges()
                        MessageBox.Show(Util.GetResxMessage("TobStrategiesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        LoadDatos(False)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Clean()

    End Sub

#Region "Datagrid"
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' Gives the grid the form's own context, so grid operations and the Find calls in the
            ' handlers below see the same tracked entities.
            CCLDatagridControl.CCLContexto = context

            ' Display column filled with the strategy's name by CCLCeldaAdicionada's counterpart
            ' CCLFilaAdicionada, not by the user.
            CCLDatagridControl.AgregarColumnas(
                "STR_ROOT_NAME",
                GetResxMessage("AppDispatchLbl"),
                False,
                GetType(String),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                True,
                True, True, TorreVo.Controls.TipoOrden.Ascendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "", False
            )

            ' Combo column whose choices come from LoadDetalleColumnasTipoComboBox, which keys
            ' them on STR_ID and shows STR_NAME.
            CCLDatagridControl.AgregarColumnas(
                "SST_LINE_ID",
                GetResxMessage("AppNameLbl"),
                True,
                GetType(Long),
                TorreVo.Controls.TipoCampoDataGridView.Combo,
                False, True, False, TorreVo.Controls.TipoOrden.Descendente,
                True, False, 200,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "", False
            )

            CCLDatagridControl.AgregarColumnas(
                "SST_SEQUENCE",
                GetResxMessage("AppSequenceLbl"),
                False,
                GetType(Long),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                False, True, False, TorreVo.Controls.TipoOrden.Descendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "", False
            )

            ' Both date columns are shown as day/month/year. A null value reaches the entity as
            ' Nothing when a line is created or edited.
            CCLDatagridControl.AgregarColumnas(
                "SST_FROM",
                GetResxMessage("AppDateFromLbl"),
                False,
                GetType(Date),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                False, True, True, TorreVo.Controls.TipoOrden.Descendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "dd/MM/yyyy", True
            )

            CCLDatagridControl.AgregarColumnas(
                "SST_TO",
                GetResxMessage("AppDateToLbl"),
                False,
                GetType(Date),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                False, True, True, TorreVo.Controls.TipoOrden.Descendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "dd/MM/yyyy", True
            )

            ' Key columns: CrearTobStrategyLines writes SST_ID back after an insert, and the
            ' delete and edit handlers look lines up by it.
            CCLDatagridControl.AgregarColumnas(
                "SST_ID",
                "SST_ID",
                True,
                GetType(Long),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                True, False, True, TorreVo.Controls.TipoOrden.Descendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "", False
            )
            CCLDatagridControl.AgregarColumnas(
                "SST_STRATEGY_ID",
                "SST_STRATEGY_ID",
                True,
                GetType(Long),
                TorreVo.Controls.TipoCampoDataGridView.Normal,
                False, False, True, TorreVo.Controls.TipoOrden.Descendente,
                True, True,
                100,
                TorreVo.Controls.TipoDeLetra.Regular,
                0, False, False, "A", "I", "", False
            )

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Pages through the strategy's lines: the grid supplies the first record (restarting
            ' when Initialize is True), the page size and the sort order. The separate count call
            ' gives the grid the total for its pager; for example, 45 lines at a page size of 20
            ' give three pages.
            lines = service.TobStrategyLinesGetList(o.STR_ID, CCLDatagridControl.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl.CCLPaginacionCantidadRegistros, CCLDatagridControl.CCLOrdenamiento(""))
            CCLDatagridControl.DataSource(Of VOB_STRATEGY_LINES_VO1)(lines, service.TobStrategyLinesGetListCount(o.STR_ID))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' In Finally, so the wait cursor is cleared even when loading fails.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

        Dim strategies As List(Of VMT_STRATEGIES_VO1) = New List(Of VMT_STRATEGIES_VO1)

        ' Placeholder entry with STR_ID 0 and name "-", put first so the combo has a choice that
        ' is no real strategy.
        Dim emptyStrategy As VMT_STRATEGIES_VO1 = New VMT_STRATEGIES_VO1
        emptyStrategy.STR_ID = 0
        emptyStrategy.STR_NAME = "-"
        strategies.Add(emptyStrategy)

        strategies.AddRange(service.TobStrategyLinesGetListTmtStrategies())
        ' Binds the list to the SST_LINE_ID column: the stored value is STR_ID and the displayed
        ' text is STR_NAME.
        CCLDatagridControl.AgregarDetalleColumnasTipoComboBox(Of VMT_STRATEGIES_VO1)(strategies, "SST_LINE_ID", "STR_ID", "STR_NAME")

    End Sub
    Private Sub CCLDatagridControl_CCLAgregarClick(sender As Object, e As EventArgs) Handles CCLDatagridControl.CCLAgregarClick
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLEditarClick(sender As Object, e As EventArgs) Handles CCLDatagridControl.CCLEditarClick
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub CCLDatagridControl_CCLCeldaModificada(Row As DataRow, sender As Object, e As DataGridViewCellEventArgs, RowState As DataRowState, NombreColumna As String, TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControl.CCLCeldaModificada
        Try
            ModificarTobStrategyLines(Row, e)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl)
        Try
            LoadDatos(_Row("STR_ID"))
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl.CCLEliminarFila
        Try
            If MessageBox.Show(Util.GetResxMessage("TobStrategyLinesDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' Looked up before the list is changed. Nothing here means no entity with that key
                ' exists in the context.
                Dim row1 As TOB_STRATEGY_LINES = context.TOB_STRATEGY_LINES.Find(CLng(Row("SST_ID")))

                ' Walks the list from the end, with c as the index and inty only counting the
                ' passes, so removing an item never shifts the ones still to be checked. With 3
                ' lines, c goes 2, 1, 0.
                Dim c As Integer = lines.Count - 1
                For inty As Integer = 0 To c
                    If lines(c).SST_ID = CLng(Row("SST_ID")) Then
                        lines.Remove(lines(c))
                    End If
                    c = c - 1
                Next

                If row1 Is Nothing Then
                    CCLDatagridControl.EliminarRegistroActual()
                Else
                    ' A stored line is deleted through the service; a line added since the last
                    ' save is only in this form's context. Either way the context drops the entity.
                    If context.Entry(row1).State <> Data.Entity.EntityState.Added Then service.TobStrategyLinesDelete(Row("SST_ID"), ctx.UserName)
                    context.TOB_STRATEGY_LINES.Remove(row1)
                    CCLDatagridControl.EliminarRegistroActual()
                    ' Reloads the current page so the grid and the lines list reflect the
                    ' deletion.
                    LoadDatos(False)
                End If

                MessageBox.Show(Util.GetResxMessage("TobStrategyLinesDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLFilaModificada(Row As Object, sender As Object, e As DataGridViewCellEventArgs)
        Try
            ModificarTobStrategyLines(Row, e)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub ModificarTobStrategyLines(Row As Object, e As DataGridViewCellEventArgs)
        Try

            ' First updates the cached list entry with the same SST_ID. The dates are only cleared
            ' there, never copied from the row.
            For inty As Integer = 0 To lines.Count - 1
                If lines(inty).SST_ID = CLng(Row("SST_ID")) Then
                    lines(inty).SST_ID = Row("SST_ID")
                    lines(inty).SST_STRATEGY_ID = Row("SST_STRATEGY_ID")
                    lines(inty).SST_LINE_ID = Row("SST_LINE_ID")
                    If Row("SST_FROM") Is Nothing Then
                        lines(inty).SST_FROM = Nothing
                    End If
                    If Row("SST_TO") Is Nothing Then
                        lines(inty).SST_TO = Nothing
                    End If
                End If
            Next

            Dim row2 As TOB_STRATEGY_LINES = Nothing
            ' Then changes the tracked entity. Only the edited cell's column is copied, and DBNull
            ' becomes Nothing. For example, setting SST_SEQUENCE to 3 on the row with SST_ID 42
            ' finds entity 42 and sets its SST_SEQUENCE to 3, which is written on the next
            ' SaveChanges.
            row2 = context.TOB_STRATEGY_LINES.Find(CLng(Row("SST_ID")))

            If (Not row2 Is Nothing) Then
                Dim ValorNuevo As Object = CCLDatagridControl.CCLDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                If IsDBNull(ValorNuevo) Then ValorNuevo = Nothing
                ' The column name is upper-cased before comparing, so the match does not depend on
                ' the case of the grid column name.
                Dim NombreColumna As String = CCLDatagridControl.CCLDataGridView.Columns(e.ColumnIndex).Name.ToUpper()
                If NombreColumna = "SST_STRATEGY_ID" Then
                    row2.SST_STRATEGY_ID = ValorNuevo
                ElseIf NombreColumna = "SST_LINE_ID" Then
                    row2.SST_LINE_ID = ValorNuevo
                ElseIf NombreColumna = "SST_FROM" Then
                    row2.SST_FROM = ValorNuevo
                ElseIf NombreColumna = "SST_TO" Then
                    row2.SST_TO = ValorNuevo
                ElseIf NombreColumna = "SST_SEQUENCE" Then
                    row2.SST_SEQUENCE = ValorNuevo
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLGuardarFilaNueva(Row As DataRow, CurrentCell As DataGridViewCell, TipoAcceso As TorreVo.CCLDatagridControl.TipoDeAccesoADatos) Handles CCLDatagridControl.CCLGuardarFilaNueva
        Try
            CrearTobStrategyLines(Row, CurrentCell)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CrearTobStrategyLines(Row As DataRow, CurrentCell As DataGridViewCell)
        Try
            LinesCreate = New TOB_STRATEGY_LINES
            ' Each new line belongs to the header's STR_ID, which is why the grid stays disabled
            ' until the header is saved.
            LinesCreate.SST_STRATEGY_ID = o.STR_ID
            LinesCreate.SST_LINE_ID = Row("SST_LINE_ID")
            LinesCreate.SST_SEQUENCE = Row("SST_SEQUENCE")
            LinesCreate.SST_FROM = If(IsDBNull(Row("SST_FROM")), Nothing, Row("SST_FROM"))
            LinesCreate.SST_TO = If(IsDBNull(Row("SST_TO")), Nothing, Row("SST_TO"))

            Me.TobStrategyLinesDao.Create(LinesCreate, ctx.UserName)
            ''''''''Solo para actualizar los controles edit que se bloquean durante el evento onrow change
            Dim ReadOnlyS As Boolean = CCLDatagridControl.CCLDatos.Datos.Columns("SST_ID").ReadOnly
            If ReadOnlyS Then
                CCLDatagridControl.CCLDatos.Datos.Columns("SST_ID").ReadOnly = False
            End If
            ' Writes the SST_ID from the entity after Create back into the grid row, so later
            ' edits and deletes of this row can find it. The column is unlocked only for this
            ' write and its previous read-only setting is restored.
            Row("SST_ID") = LinesCreate.SST_ID
            CCLDatagridControl.CCLDatos.Datos.Columns("SST_ID").ReadOnly = ReadOnlyS
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl_CCLFilaAdicionada(Row As DataRow, e As EventArgs) Handles CCLDatagridControl.CCLFilaAdicionada
        Try
            Dim ReadOnlyS As Boolean = CCLDatagridControl.CCLDatos.Datos.Columns("STR_ROOT_NAME").ReadOnly
            If ReadOnlyS Then
                CCLDatagridControl.CCLDatos.Datos.Columns("STR_ROOT_NAME").ReadOnly = False
            End If

            ' Fills the display-only root name: from the source row in edit mode, or from the name
            ' text box when the strategy was created in this form.
            If (Not _Row Is Nothing) Then
                Row("STR_ROOT_NAME") = _Row("STR_NAME")
            Else
                Row("STR_ROOT_NAME") = TxtName.Text
            End If

            CCLDatagridControl.CCLDatos.Datos.Columns("STR_ROOT_NAME").ReadOnly = ReadOnlyS
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

#End Region
End Class
