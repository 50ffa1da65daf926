' Runs the paging toolbar, filter clearing, charting, wait panel and background loading of a grid
' user control. Each paging button moves numPaginacionRegistroInicial by
' _PaginacionCantidadRegistros within EstimatedRowCount, then raises its own event,
' BRIVIVIAPaginacion and CCLConsultarDatos so the host fetches that page. StartWorkerList clears
' the data, shows the wait panel and starts BackgroundWorkerList. DoWork calls LoadDatosList off
' the UI thread, and RunWorkerCompleted merges dtList into Datos, rebuilds columns, totals,
' navigator and layout, then shows either the grid or the grouped ListView. The grid's Cargando
' flag is raised around bulk changes and cleared in Finally blocks.
Imports System.ComponentModel
Imports SigLib.DBTools
Imports SigLib.StringTools
Imports TorreVo.Controls
Imports System.Linq

Partial Public Class CCLDatagridControl
    Inherits UserControl


#Region "Eventos de la Clase Publicos"

    ''' <summary>
    ''' Validation runs only outside loading and only when the binding source has a current item.
    ''' The bound item and the cancelable args go to _ValidarFila, which can set e.Cancel to keep
    ''' the user on the row. Errors are shown here rather than rethrown, so a failing validation
    ''' does not stop the row change unless it was cancelled first.
    ''' </summary>
    Private Sub dtgControl_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dtgControl.RowValidating
        Try
            If Cargando = False Then
                If bsDatagridControl.Current IsNot Nothing Then
                    _ValidarFila(bsDatagridControl.Current, sender, e)
                End If
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally

        End Try
    End Sub
#End Region


#Region "Controles Especiales"

    ''' <summary>
    ''' Builds the "first al last" text from the page start and size. Example: start 100, size 50,
    ''' count 120 gives "101 al 120" and "de 120". With a count of zero the start is shown without
    ''' the +1, so start 0 gives "0 al 0". A negative count leaves the text empty and the label
    ''' unchanged. Refresh is enabled only for a nonzero count.
    ''' </summary>
    Private Sub InitializeNavigator()
        Try
            'Asigno los valores de la paginacion
            txtPaginacion.Text = String.Empty
            btnActualizar.Enabled = EstimatedRowCount <> 0

            If EstimatedRowCount >= 0 Then
                If EstimatedRowCount = 0 Then
                    txtPaginacion.Text = String.Format("{0} al {1}", numPaginacionRegistroInicial,
                                                       Math.Min(numPaginacionRegistroInicial + _PaginacionCantidadRegistros, _
                                                                 EstimatedRowCount), EstimatedRowCount)
                Else
                    txtPaginacion.Text = String.Format("{0} al {1}", (numPaginacionRegistroInicial + 1),
                                                       Math.Min(numPaginacionRegistroInicial + _PaginacionCantidadRegistros, _
                                                                 EstimatedRowCount), EstimatedRowCount)
                End If
                lblContadorPaginacion.Text = ("de " + EstimatedRowCount.ToString)
            End If


            btnMoverItemPrevio.Enabled = True
            btnMoverPrimerItem.Enabled = True
            btnMoverSiguienteItem.Enabled = True
            btnMoverUltimoItem.Enabled = True

        Catch ex As Exception
            Throw ex
        End Try
    End Sub



    Private Sub btnActualizar_Click(sender As Object, e As EventArgs) Handles btnActualizar.Click
        Try
            ' A zero count raises no event. InitializeNavigator also disables the button in that
            ' case.
            If EstimatedRowCount <> 0 Then

                ' Events are raised in order: the specific one, then BRIVIVIAPaginacion, then
                ' CCLConsultarDatos so the host reloads.
                RaiseEvent BRIVIVIAActualizar(sender, e)
                RaiseEvent BRIVIVIAPaginacion(sender, e)   'ponemos el procedimiento que haya adicionado en el evento
                RaiseEvent CCLConsultarDatos(Me)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Advances only while the next page start still lies inside the estimated count. Example: size
    ''' 50, count 120. Start 50 moves to 100. From 100, 150 is not below 120, so the button is
    ''' disabled and the start stays at 100. The events are raised either way, so the host reloads
    ''' the current page even at the end.
    ''' </summary>
    Private Sub btnMoverSiguienteItem_Click(sender As Object, e As EventArgs) Handles btnMoverSiguienteItem.Click
        Try
            If numPaginacionRegistroInicial + _PaginacionCantidadRegistros < EstimatedRowCount Then
                numPaginacionRegistroInicial += _PaginacionCantidadRegistros
            Else
                btnMoverSiguienteItem.Enabled = False
            End If
            If numPaginacionRegistroInicial <= 0 Then
                numPaginacionRegistroInicial = 0
            End If
            numPaginacionRegistroInicial = numPaginacionRegistroInicial
            RaiseEvent BRIVIVIAMoverItemSiguiente(sender, e)
            RaiseEvent BRIVIVIAPaginacion(sender, e)    'ponemos el procedimiento que haya adicionado en el evento
            RaiseEvent CCLConsultarDatos(Me)


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Example with size 50: start 100 moves to 50. Start 30 would become -20, so the button is
    ''' disabled and the start is set to 0. The events fire in both cases.
    ''' </summary>
    Private Sub btnMoverItemPrevio_Click(sender As Object, e As EventArgs) Handles btnMoverItemPrevio.Click
        Try
            If (numPaginacionRegistroInicial - _PaginacionCantidadRegistros) >= 0 Then
                numPaginacionRegistroInicial -= _PaginacionCantidadRegistros
            Else
                btnMoverItemPrevio.Enabled = False
                numPaginacionRegistroInicial = 0
            End If
            If numPaginacionRegistroInicial <= 0 Then
                numPaginacionRegistroInicial = 0
            End If
            numPaginacionRegistroInicial = numPaginacionRegistroInicial
            RaiseEvent BRIVIVIAMoverItemPrevio(sender, e)
            RaiseEvent BRIVIVIAPaginacion(sender, e)    'ponemos el procedimiento que haya adicionado en el evento
            RaiseEvent CCLConsultarDatos(Me)


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The first page always starts at offset 0, whatever the count.
    ''' </summary>
    Private Sub btnMoverPrimerItem_Click(sender As Object, e As EventArgs) Handles btnMoverPrimerItem.Click
        Try
            numPaginacionRegistroInicial = 0
            RaiseEvent BRIVIVIAMoverPrimerItem(sender, e)
            RaiseEvent BRIVIVIAPaginacion(sender, e)    'ponemos el procedimiento que haya adicionado en el evento
            RaiseEvent CCLConsultarDatos(Me)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The last page starts at count minus page size, so it holds the final full page rather than
    ''' one aligned to page multiples. Example: count 120, size 50 gives start 70, shown as "71 al
    ''' 120". A count smaller than a page clamps to 0.
    ''' </summary>
    Private Sub btnMoverUltimoItem_Click(sender As Object, e As EventArgs) Handles btnMoverUltimoItem.Click
        Try
            numPaginacionRegistroInicial = EstimatedRowCount - _PaginacionCantidadRegistros
            If numPaginacionRegistroInicial <= 0 Then
                numPaginacionRegistroInicial = 0
            End If
            RaiseEvent BRIVIVIAMoverUltimoItem(sender, e)
            RaiseEvent BRIVIVIAPaginacion(sender, e)    'ponemos el procedimiento que haya adicionado en el evento
            RaiseEvent CCLConsultarDatos(Me)


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)

        End Try
    End Sub

    Private Sub btnBorrarFiltros_Click(sender As Object, e As EventArgs) Handles btnBorrarFiltros.Click
        Try
            BorrarFiltros()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every trace of filtering. This covers the binding source filter, _Filtro and its
    ''' label, each column's Tag, the filtro value of every DatosFiltro row and the filtro table.
    ''' Read-only mode, the grouping list and the totals are then rebuilt for the full row set.
    ''' Cargando stays True for the whole sequence and is cleared in Finally even on error.
    ''' Exceptions go back to the caller; the button handler shows them.
    ''' </summary>
    Public Sub BorrarFiltros()
        Try
            dtgControl.Cargando = True
            Me.bsDatagridControl.RemoveFilter()
            Me._Filtro = ""
            lblFiltro.Text = ""

            For i = 0 To Me.CCLDataGridView.Columns.Count - 1
                Me.CCLDataGridView.Columns(i).Tag = TorreVo.Controls.BRIVIVIATipoEventoEnColumna.Null
            Next
            For Each FiltroRow As DatagridControlDataSet.DatosFiltroRow In dsDatagridControl.DatosFiltro
                FiltroRow.filtro = ""
            Next
            dsDatagridControl.filtro.Clear()
            DataGridSoloLectura(True, False)
            ' The grouping list is rebuilt from the rows without the filter, as after a filter.
            InitializeListView(False)
            ActualizarTotales()
        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
        End Try
    End Sub

    ''' <summary>
    ''' After the grid saves a row, a NoEditable control has read-only mode applied again.
    ''' </summary>
    Private Sub dtgControl_GuardarFila(Row As Object, Celda As DataGridViewCell, TipoAcceso As TipoDeAccesoADatos) Handles dtgControl.BRIVIVIAGuardarFila
        Try

            If Me.CCLTipoDeEdicion = TipoEdicion.NoEditable Then
                DataGridSoloLectura(True, False)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Sub dtgEncabezado_CellEnter(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


    Private Sub dtgEncabezado_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub dtgEncabezado_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub dtgControl_SelectionChanged(sender As Object, e As EventArgs)

    End Sub
#End Region



    ''' <summary>
    ''' With no filter, the chart receives the whole Datos table. With a filter, it receives a copy
    ''' that holds only the rows visible through the binding source. An empty result shows an alert
    ''' instead of the dialog.
    ''' </summary>
    Private Sub btnGrafico_Click(sender As Object, e As EventArgs) Handles btnGrafico.Click
        Try

            If (String.IsNullOrEmpty(bsDatagridControl.Filter)) Then
                If Me.dsDatagridControl.Datos.Rows.Count > 0 Then
                    Dim MiGrafico As New BRIVIVIADatagridControlGraficarDialog("Resumen", dsDatagridControl, dsDatagridControl.Datos)
                    MiGrafico.ShowDialog()
                Else
                    CCLUtilidades.ShowAlert("No hay datos cargados para crear un gráfico")
                End If
            Else
                Dim dtDatos As DatagridControlDataSet.DatosDataTable = New DatagridControlDataSet.DatosDataTable()
                ' The merge gives the new table the columns of Datos, adding any it lacks. The
                ' Clear that follows keeps that schema and drops the merged rows.
                dtDatos.Merge(dsDatagridControl.Datos, True, Data.MissingSchemaAction.Add)
                dtDatos.Clear()

                ' ImportRow copies each visible row into the new table, so Datos is not changed by
                ' building the chart data.
                For x = 0 To bsDatagridControl.Count - 1
                    Dim row As DataRowView = bsDatagridControl.Item(x)
                    dtDatos.ImportRow(row.Row)
                Next
                If dtDatos.Rows.Count > 0 Then

                    Dim MiGrafico As New BRIVIVIADatagridControlGraficarDialog("Resumen", dsDatagridControl, dtDatos)
                    MiGrafico.ShowDialog()
                Else
                    CCLUtilidades.ShowAlert("No hay datos cargados para crear un gráfico")
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In NoEditable mode the two edit items are hidden by name. This handler never shows them
    ''' again. The host then receives the CancelEventArgs and the current row, so it can adjust the
    ''' menu or cancel its opening.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Me.CCLTipoDeEdicion = TipoEdicion.NoEditable Then
            CType(sender, ContextMenuStrip).Items("btnEditarCelda").Visible = False
            CType(sender, ContextMenuStrip).Items("btnEditarRegistro").Visible = False
        End If
        RaiseEvent CCLAbriendoMenu(sender, e, Me.BRIVIVIACurrentRow)
    End Sub

    Private Sub ToolStripDropDownButton2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Sends focus back to CeldaAnterior and marks the grid with CeldaConError. The move happens
    ''' with Cargando True, and Finally clears Cargando while CeldaConError stays True.
    ''' </summary>
    Public Sub RetornarCeldaAnterior()
        Try
            dtgControl.CeldaConError = True
            dtgControl.Cargando = True
            dtgControl.CurrentCell = dtgControl.CeldaAnterior

        Catch ex As Exception
            Throw

        Finally
            dtgControl.Cargando = False
        End Try


    End Sub
    Private Sub dtgControl_MultiSelectChanged(sender As Object, e As EventArgs)

    End Sub

    Public Event ComboBox_SelectedIndexChanged As ComboBox_SelectedIndexChangedEventHandler
    Private Sub dtgControl_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dtgControl.ComboBox_SelectedIndexChanged
        RaiseEvent ComboBox_SelectedIndexChanged(sender, e)
    End Sub
    Public Event ComboBox_SelectedItemValue As ComboBox_SelectedItemValueEventHandler
    Private Sub dtgControl_ComboBox_SelectedItemValueChange(sender As Object, e As EventArgs) Handles dtgControl.ComboBox_SelectedItemValueChange
        RaiseEvent ComboBox_SelectedItemValue(sender, e)
    End Sub

    Public Event ComboBox_DropDown As ComboBox_DropDownEventHandler
    Private Sub dtgControl_DropDown(sender As Object, e As EventArgs) Handles dtgControl.ComboBox_DropDown
        ' The forwarded column and cell are the ones current at drop-down time. CurrentCell must
        ' not be Nothing here, and no Try catches a failure.
        RaiseEvent ComboBox_DropDown(sender, e, dtgControl.Columns(dtgControl.CurrentCell.ColumnIndex), dtgControl.CurrentCell)


    End Sub

    ''' <summary>
    ''' The enum value is used directly as the combo index, so the TipoPaginacion values must match
    ''' the order of the combo items. Setting a new index fires SelectedIndexChanged. The explicit
    ''' disabling also covers the case where the index is unchanged and no event fires.
    ''' </summary>
    Public Sub PaginacionPorDefecto(TipoPaginacion As CCLDatagridControl.TipoPaginacion)
        cmbPaginacionNumeroRegistros.SelectedIndex = TipoPaginacion
        If TipoPaginacion = CCLDatagridControl.TipoPaginacion.Todos Then
            btnMoverItemPrevio.Enabled = False
            btnMoverSiguienteItem.Enabled = False
            btnMoverPrimerItem.Enabled = False
            btnMoverUltimoItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any index other than the three listed leaves the buttons as they are.
    ''' </summary>
    Private Sub cmbPaginacionNumeroRegistros_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPaginacionNumeroRegistros.SelectedIndexChanged
        Try
            Select Case cmbPaginacionNumeroRegistros.SelectedIndex
                Case TipoPaginacion.Registros100,
                     TipoPaginacion.Registros50
                    btnMoverPrimerItem.Enabled = True
                    btnMoverSiguienteItem.Enabled = True
                    btnMoverUltimoItem.Enabled = True
                    btnMoverItemPrevio.Enabled = True
                Case TipoPaginacion.Todos
                    btnMoverPrimerItem.Enabled = False
                    btnMoverSiguienteItem.Enabled = False
                    btnMoverUltimoItem.Enabled = False
                    btnMoverItemPrevio.Enabled = False
            End Select


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally

        End Try
    End Sub

#Region "Wait Cursor"

    ''' <summary>
    ''' On another thread, the method invokes itself with the same arguments on the thread that
    ''' created this control. The DoEvents calls let each visibility change paint before the next
    ''' one. They also process pending input, so other handlers can run in between.
    ''' </summary>
    Private Sub SetWaitCursor(ByVal control As Control, ByVal visible As Boolean)
        Try
            ' InvokeRequired required compares the thread ID of the
            ' calling thread to the thread ID of the creating thread.
            ' If these threads are different, it returns true.
            If control.InvokeRequired Then

                Dim d As New SetWaitCursorCallback(AddressOf SetWaitCursor)
                Me.Invoke(d, New Object() {control, visible})
            Else
                ' A visible value of False does nothing here; BRIVIVIADefaultCursor restores the
                ' grid.
                If (visible) Then
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    dtgControl.Visible = False
                    Application.DoEvents()
                    pnlWaitCursor.Visible = True
                    Application.DoEvents()
                    pnlWaitCursor.BringToFront()
                    Application.DoEvents()
                    control.Visible = visible
                    Application.DoEvents()
                End If


            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Calls are marshalled like SetWaitCursor. On the UI thread, the navigator text is built
    ''' before Initialize runs.
    ''' </summary>
    Private Sub SetNavegation(ByVal control As CCLDatagridControl)
        Try
            ' InvokeRequired required compares the thread ID of the
            ' calling thread to the thread ID of the creating thread.
            ' If these threads are different, it returns true.
            If control.InvokeRequired Then

                Dim d As New SetNavegationCallback(AddressOf SetNavegation)
                Me.Invoke(d, New Object() {control})
            Else

                InitializeNavigator()
                Initialize()

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetDatagridSoloLectura(ByVal control As CCLDatagridControl)
        Try
            ' InvokeRequired required compares the thread ID of the
            ' calling thread to the thread ID of the creating thread.
            ' If these threads are different, it returns true.
            If control.InvokeRequired Then

                ' SetNavegationCallback is reused because it has the same signature, a single
                ' CCLDatagridControl.
                Dim d As New SetNavegationCallback(AddressOf SetDatagridSoloLectura)
                Me.Invoke(d, New Object() {control})
            Else
                DataGridSoloLectura(True, False)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Hides the grid and shows the wait panel with its progress bar on top. Unlike SetWaitCursor,
    ''' it leaves the mouse cursor unchanged. BRIVIVIADefaultCursor undoes these steps.
    ''' </summary>
    Public Sub BRIVIVIAWaitCursor()
        Try

            dtgControl.Visible = False
            Application.DoEvents()
            pnlWaitCursor.Visible = True
            Application.DoEvents()
            pbBarraEspera.Visible = True
            Application.DoEvents()
            pnlWaitCursor.BringToFront()
            Application.DoEvents()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the wait panel and shows the grid again. The default cursor is restored last.
    ''' </summary>
    Public Sub BRIVIVIADefaultCursor()
        Try

            pnlWaitCursor.Visible = False
            Application.DoEvents()
            pbBarraEspera.Visible = False
            Application.DoEvents()
            dtgControl.Visible = True
            ' Mono lays out no hidden control, so the grid missed the resizes made while it loaded:
            ' it takes again the room its anchors give it below the toolbar.
            dtgControl.Size = New Size(Panel1.ClientSize.Width, Panel1.ClientSize.Height - dtgControl.Top)
            Application.DoEvents()
            dtgControl.BringToFront()
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ends a load by showing the grouping panel and list instead of the grid, which stays hidden.
    ''' Focus moves to pnlAgrupamiento.
    ''' </summary>
    Public Sub BRIVIVIADefaultCursorListView()
        Try
            pnlWaitCursor.Visible = False
            Application.DoEvents()
            pbBarraEspera.Visible = False
            Application.DoEvents()
            ListView1.Visible = True
            Application.DoEvents()
            pnlAgrupamiento.Visible = True
            Application.DoEvents()
            pnlAgrupamiento.BringToFront()
            Application.DoEvents()
            pnlAgrupamiento.Focus()
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' A call made while the worker is still running does nothing, so repeated requests during a
    ''' load are ignored. Otherwise Datos is emptied and the wait panel is shown before the worker
    ''' starts.
    ''' </summary>
    Sub StartWorkerList()

        If BackgroundWorkerList.IsBusy Then
        Else
            ' Mono keeps editing a cell of a row the clear takes away, and then fails on that row
            ' when the reload moves to the first one: the edit is ended first, as Windows does.
            dtgControl.EndEdit()
            dsDatagridControl.Datos.Clear()
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ListView1.Visible = False
            Application.DoEvents()
            dtgControl.Visible = False
            Application.DoEvents()
            pnlWaitCursor.Visible = True
            Application.DoEvents()
            pnlWaitCursor.BringToFront()
            Application.DoEvents()
            pbBarraEspera.Visible = True
            Application.DoEvents()
            ' The worker starts only after the UI has been prepared on this thread. All rebuilding
            ' of the UI happens in RunWorkerCompleted.
            BackgroundWorkerList.RunWorkerAsync()

        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The completion handler then merges dtList into Datos. Errors are
    ''' caught here, so the completion handler still runs normally, and ShowError is called from the
    ''' worker thread.
    ''' </summary>
    Private Sub BackgroundWorkerList_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerList.DoWork
        Try
            LoadDatosList(_List)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Private Sub BackgroundWorkerList_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorkerList.ProgressChanged
        Try

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. The merge uses MissingSchemaAction.Ignore, so any dtList
    ''' column missing from Datos is dropped. The columns, read-only mode, totals, navigator,
    ''' editing and row position are then rebuilt from the new rows in that order.
    ''' </summary>
    Private Sub BackgroundWorkerList_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerList.RunWorkerCompleted

        Try
            Me.Cursor = Cursors.WaitCursor
            ListView1.Visible = False
            Application.DoEvents()
            dtgControl.Cargando = True
            Application.DoEvents()
            dsDatagridControl.Datos.Clear()
            dsDatagridControl.Datos.Merge(dtList, True, Data.MissingSchemaAction.Ignore)
            InitializeColumns()
            DataGridSoloLectura(True, False)
            Application.DoEvents()
            ActualizarTotales()
            Application.DoEvents()
            InitializeNavigator()
            Application.DoEvents()
            Initialize()
            Application.DoEvents()
            DataGridInicializarEdicion()
            Application.DoEvents()
            PosicionarFila()
            Application.DoEvents()



            ToolStrip1.Enabled = True
            ' When every estimated row is loaded and there are fewer than one page, navigation is
            ' disabled because only one page exists. Example: 30 rows, count 30, page 50. This
            ' check has to come after InitializeNavigator, which enables all four buttons.
            If Me.dtgControl.RowCount = Me.EstimatedRowCount Then
                If Me.dtgControl.RowCount < Me.CCLPaginacionCantidadRegistros Then
                    Me.btnMoverItemPrevio.Enabled = False
                    Me.btnMoverPrimerItem.Enabled = False
                    Me.btnMoverSiguienteItem.Enabled = False
                    Me.btnMoverUltimoItem.Enabled = False
                End If
            End If
            _BRIVIVIABackgroundWorkerDataTableRunWorkerCompleted(sender, e)
            Application.DoEvents()
            InitializeListView(_InitializeDatasource)
            Application.DoEvents()
            Initiallizelayout()
            ' Grouping is checked when _InitializeDatasource is False or on the first completion,
            ' because WorkerCompleted only becomes True in Finally. The first Columnas row
            ' selected by the Agrupacion expression names the ListView column to group on, and the
            ' list is then sorted ascending and grouped. Every other case shows the grid.
            If Not _InitializeDatasource Or Not WorkerCompleted Then
                If DatosAgrupados() Then
                    drs = dsDatagridControl.Columnas.Select("Agrupacion")
                    If drs.Length > 0 Then
                        groupColumn = ListView1.Columns(drs(0).Item(strCmbDisplayMember).ToString.Trim).Index
                        ListView1.Sorting = SortOrder.Ascending
                        SetGroups(groupColumn)
                        BRIVIVIADefaultCursorListView()
                    Else
                        BRIVIVIADefaultCursor()
                    End If
                Else
                    BRIVIVIADefaultCursor()
                End If
            Else
                BRIVIVIADefaultCursor()
            End If

            InitTotales(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)

        Finally
            ' WorkerCompleted is set True even after an error, so the first-load branch of
            ' Initiallizelayout and of the grouping check runs only once.
            WorkerCompleted = True
            Me.dtgControl.Cargando = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs only before the first completed load, and only when the layout type's default is
    ''' ListView. It marks the configured column for grouping, which the grouping check in
    ''' RunWorkerCompleted then selects. If no Columnas row matches the name, nothing changes.
    ''' </summary>
    Private Sub Initiallizelayout()
        Try
            If Not WorkerCompleted Then
                If Not CCLLayoutType Is Nothing Then
                    Dim titulo As String
                    Dim i As Integer
                    If CCLLayoutType.BRIVIVIALayoutTypeDefault = TorreVo.Controls.CCLLayoutType.ListView Then
                        drs = dsDatagridControl.Columnas.Select("nombre = '" & CCLLayoutType.BRIVIVIALayoutColumnNameGroup & "'", "")
                        If drs.Length > 0 Then
                            drs(0)("Agrupacion") = True
                            titulo = drs(0)("titulo")
                            ' This adds one grouping-total row per name in
                            ' BRIVIVIALayoutColumnNameTotalGroup. Each row carries the grouped
                            ' column's title and 0.
                            For i = 0 To CCLLayoutType.BRIVIVIALayoutColumnNameTotalGroup.Length - 1 Step 1
                                CCLDatos.columnasagrupamiento.AddcolumnasagrupamientoRow(CCLLayoutType.BRIVIVIALayoutColumnNameTotalGroup(i).ToString, titulo, 0)

                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
