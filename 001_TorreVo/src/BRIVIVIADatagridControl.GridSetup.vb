' Builds and refreshes two views of the control's data: the DataGridView columns described by the
' rows of dsDatagridControl.Columnas, and a details ListView in pnlAgrupamiento that lists the
' Datos rows for grouping. LoadDataGridControl creates one typed grid column per Columnas row. It
' then hands off to InitializeColumns for widths and cell colours, and to DataGridSoloLectura,
' which locks rows and lets DataGridInicializarEdicion reopen the columns not marked for
' double-click editing. InitializeListView rebuilds the ListView from the columns whose
' VisibleVerColumnasChecked is 1 and passes it to CreateGroupsHashTable. The methods share
' class-level fields such as drs, strNombreColumna, ListView1 and ListView2, so each call
' overwrites what the previous one left there.
Imports TorreVo.Controls
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design

Partial Public Class CCLDatagridControl
    Inherits UserControl

#Region "Inicializacion de variables"

#End Region


    ''' <summary>
    ''' Replaces the grouping ListView with a newly built one. A removed control is disposed only
    ''' when it is the current ListView1 and not ListViewOriginal, which is kept because it is
    ''' refreshed further down. Pass True to clear every Agrupacion flag in Columnas, which happens
    ''' only when the grid has rows.
    ''' </summary>
    Private Sub InitializeListView(ByVal boolBorrarAgrupaciones As Boolean)
        'INICALIZACION DEL CONTROL ListView QUE SIRVE PARA AGRUPAR
        Dim NumeroOriginalControlesEnPanel As Integer
        NumeroOriginalControlesEnPanel = pnlAgrupamiento.Controls.Count - 1
        ' Removing from the end means each RemoveAt takes the current last control, so indexes
        ' never shift under the loop; the count is read once before it starts.
        For i As Integer = 0 To NumeroOriginalControlesEnPanel Step 1
            Dim ctlAnterior As Control = pnlAgrupamiento.Controls(NumeroOriginalControlesEnPanel)
            pnlAgrupamiento.Controls.RemoveAt(NumeroOriginalControlesEnPanel)
            If ctlAnterior Is ListView1 AndAlso ctlAnterior IsNot ListViewOriginal Then ctlAnterior.Dispose()
            NumeroOriginalControlesEnPanel = NumeroOriginalControlesEnPanel - 1
        Next

        ' The new list is filled between BeginUpdate and the Finally block, which ends the update
        ' and sets ascending sorting even when loading fails and the exception is rethrown.
        ListView2 = New BRIVIVIAListView()
        ListView2.ContextMenuStrip = ContextMenuStrip1
        ListView2.BeginUpdate()
        ListView2.AllowColumnReorder = True
        ListView2.Dock = DockStyle.Fill
        ListView2.FullRowSelect = True
        ListView2.GridLines = True
        ListView2.Location = New System.Drawing.Point(0, 0)
        ListView2.Name = "ListView2"
        ListView2.Size = New System.Drawing.Size(1052, 382)
        ListView2.TabIndex = 8
        ListView2.UseCompatibleStateImageBehavior = False
        ListView2.View = System.Windows.Forms.View.Details
        ListView2.BackColor = Color.White
        Try
            ListView2.Items.Clear()
            ListView2.Columns.Clear()
            ListView2.Groups.Clear()
            ListView2.Bounds = New Rectangle(New Point(10, 10), New Size(300, 200))
            ' Only columns whose VisibleVerColumnasChecked is 1 appear in the list, in Columnas
            ' order. Header text is read from the grid column of the same name, so
            ' LoadDataGridControl must already have created it or the lookup returns Nothing and
            ' fails.
            Dim drs() As DatagridControlDataSet.ColumnasRow = dsDatagridControl.Columnas.Select("VisibleVerColumnasChecked = 1")
            Dim col As ColumnHeader
            col = Nothing
            If drs.Length > 0 Then
                For i = 0 To drs.Length - 1
                    'REAGREGAR LAS COLUMNAS
                    col = ListView2.Columns.Add(drs(i).nombre, -2, HorizontalAlignment.Left)
                    ' Tag holds the .NET type named by the trimmed tipodato; Type.GetType gives
                    ' Nothing when the name cannot be resolved.
                    col.Tag = Type.GetType(drs(i).tipodato.Trim)
                    ' This width is temporary: AutoResizeColumns at the end resizes every column
                    ' to its header.
                    col.Width = 120
                    col.Name = drs(i).nombre
                    col.Text = dtgControl.Columns(drs(i).nombre).HeaderText
                Next
                'REAGREGAR LOS REGISTROS
                If dtgControl.RowCount > 0 Then
                    If boolBorrarAgrupaciones Then
                        For Each row As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                            row.Agrupacion = False
                        Next
                    End If

                    ' With a BindingSource filter set, the same expression is applied to Datos
                    ' through DataTable.Select, which returns current rows only, so deleted rows
                    ' drop out without a check. Without a filter every row is walked and deleted
                    ' ones are skipped by hand, since reading their values would throw.
                    If (bsDatagridControl.Filter Is Nothing) = False Then
                        Dim drsCon As DataRow() = dsDatagridControl.Datos.Select(bsDatagridControl.Filter)
                        For Each row As DataRow In drsCon

                            Dim item1 As System.Windows.Forms.ListViewItem
                            ' The item text is the first visible column's value, and each further
                            ' visible column adds one subitem in the same order, so subitem j
                            ' lines up with header j. Example: visible columns A, B, C give text A
                            ' and subitems B, C. Tag keeps the source DataRow.
                            item1 = New System.Windows.Forms.ListViewItem(row(ListView2.Columns(0).Name.ToString()).ToString())
                            item1.Tag = row
                            For j As Integer = 1 To drs.Length - 1
                                item1.SubItems.Add(row(drs(j).nombre).ToString)
                            Next
                            ListView2.Items.Add(item1)
                            item1 = Nothing
                        Next
                    Else
                        For Each row As DataRow In dsDatagridControl.Datos
                            If row.RowState = DataRowState.Deleted Then Continue For
                            Dim item1 As System.Windows.Forms.ListViewItem
                            item1 = New System.Windows.Forms.ListViewItem(row(ListView2.Columns(0).Name.ToString()).ToString())
                            item1.Tag = row
                            For j As Integer = 1 To drs.Length - 1
                                item1.SubItems.Add(row(drs(j).nombre).ToString)
                            Next
                            ListView2.Items.Add(item1)
                            item1 = Nothing
                        Next
                    End If
                    ' Group tables are built once per load, after every item is in the list.
                    CreateGroupsHashTable()
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ListView2.Sorting = System.Windows.Forms.SortOrder.Ascending
            ListView2.EndUpdate()
            ListView2.ResumeLayout()
        End Try

        ' From here ListView1 refers to the new list; parenting it to the emptied panel makes it
        ' the panel's only control.
        ListView1 = ListView2
        ListView1.Parent = pnlAgrupamiento
        ListView1.Refresh()
        ListView1.SmallImageList = Me.ImageList2
        ListView1.LargeImageList = Me.ImageList2

        ListViewOriginal.Refresh()
        If _HabilitarAgrupacion = False Then
            btnAgrupamiento.Visible = False
        End If

        ' Headers whose grid column Tag is Filtro show image 3 of ImageList2, all others none; the
        ' lookup by Name relies on the list and the grid sharing column names.
        For i As Integer = 0 To ListView1.Columns.Count - 1 Step 1
            If dtgControl.Columns(ListView1.Columns(i).Name).Tag = BRIVIVIATipoEventoEnColumna.Filtro Then
                ListView1.Columns(i).ImageIndex = 3
            Else
                ListView1.Columns(i).ImageIndex = -1
            End If
        Next
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Builds one group table per list column by passing its index to CreateGroupsTable. ReDim
    ''' takes an upper bound, so groupTables gets Count + 1 slots; with 4 columns the array has 5
    ''' entries, and the loop fills indexes 0 to 3.
    ''' </summary>
    Private Sub CreateGroupsHashTable()
        Try
            ReDim groupTables(ListView2.Columns.Count)
            For g As Integer = 0 To ListView2.Columns.Count - 1 Step 1
                groupTables(g) = CreateGroupsTable(g, ListView2)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Creates the grid columns once: when the grid already has columns nothing happens, so a
    ''' reload needs the columns removed first. Grid-wide settings are copied before the loop;
    ''' afterwards InitializeColumns applies widths and colours, and DataGridSoloLectura(True,
    ''' False) locks the grid and then reopens the columns not marked for double-click editing.
    ''' </summary>
    Private Sub LoadDataGridControl()
        Try
            If Me.dtgControl.Columns.Count = 0 Then
                Dim strNombreColumnaDB As String

                strNombreColumnaDB = String.Empty

                Me.dtgControl.SelectionMode = _TipoSeleccion
                Me.dtgControl.ColorGrillaEdicion = CCLColorGrillaEdicion
                Me.dtgControl.ColorGrillaSoloLectura = CCLColorGrillaSoloLectura
                Me.dtgControl.CCLModoDeAccesoADatos = CCLModoDeAccesoADatos

                Dim bolEsVisible As Boolean
                bolEsVisible = True

                For Each dtwCol In dsDatagridControl.Columnas

                    bolEsVisible = True
                    strNombreColumnaDB = dtwCol.nombre                                                      'Se genera por motivos de compatibilidad. Luego, esta variable reemplaza el siguiente codigo: dtwCol.nombre.ToString
                    strNombreColumna = strNombreColumnaDB

                    ' When _InitializeDatasource is set, the checked state is reset from
                    ' VisibleVerColumnasLoad before the visibility choice below reads it, and
                    ' VerColumnasChecked receives the column's visible flag.
                    If _InitializeDatasource Then
                        dtwCol.VisibleVerColumnasChecked = dtwCol.VisibleVerColumnasLoad
                        VerColumnasChecked(strNombreColumnaDB, dtwCol.visible)
                    End If

                    ' Each of the four control types gets its own column class carrying the same
                    ' copied metadata; a tipocontrol matching none of them adds no column.
                    Select Case dtwCol.tipocontrol
                        Case Is = BRIVIVIATipoControlEnDatagrid.Texto
                            Dim dtgTxtCol As New BRIVIVIADataGridViewTextBoxColumn()
                            dtgTxtCol.Name = strNombreColumna
                            dtgTxtCol.DataPropertyName = strNombreColumna
                            dtgTxtCol.HeaderText = dtwCol.titulo
                            dtgTxtCol.SortMode = DataGridViewColumnSortMode.NotSortable
                            dtgTxtCol.ValueType = Type.GetType(dtwCol.tipodato)

                            dtgTxtCol.ValueType = Type.GetType(dtwCol.tipodato)
                            dtgTxtCol.ReadOnly = dtwCol.sololectura
                            dtgTxtCol.MaxInputLength = dtwCol.maxlength

                            dtgTxtCol.ColumnaVisible = dtwCol.visible
                            dtgTxtCol.ColumnaPermiteNulos = dtwCol.permitenulos
                            dtgTxtCol.ColumnaSoloLectura = dtwCol.sololectura
                            dtgTxtCol.ColumnaTipoControl = dtwCol.tipocontrol
                            dtgTxtCol.ColumnaTipoDeLettra = dtwCol.tipoletra
                            dtgTxtCol.ColumnaValorDeSecuencia = dtwCol.valordesecuencia
                            dtgTxtCol.ColumnaPermiteModificarEnEdicion = dtwCol.PermiteModificarEnEdicion
                            dtgTxtCol.ColumnaEditarConDobleClic = dtwCol.EditarConDobleClic
                            dtgTxtCol.ColummnaFechaDelSistema = dtwCol.FechaDelSistema

                            If dtgTxtCol.ReadOnly Then
                                dtgTxtCol.ToolTipText = strCampoSoloLectura
                            End If
                            ' VisibleVerColumnasChecked picks the visibility: 2 defers to the
                            ' visible flag, 1 forces the column shown, any other value hides it.
                            ' Example: visible False with a value of 1 shows the column here, but
                            ' InitializeColumns later hides every column whose visible flag is
                            ' False.
                            If dtwCol.VisibleVerColumnasChecked = 2 Then
                                dtgTxtCol.Visible = dtwCol.visible
                            ElseIf dtwCol.VisibleVerColumnasChecked = 1 Then
                                dtgTxtCol.Visible = True
                            Else
                                dtgTxtCol.Visible = False
                            End If

                            ' Only text columns receive a display format, and only when Formato is
                            ' not empty.
                            If Not String.IsNullOrEmpty(dtwCol.Formato) Then
                                dtgTxtCol.DefaultCellStyle.Format = dtwCol.Formato
                            End If

                            Me.dtgControl.Columns.Add(dtgTxtCol)
                        Case Is = BRIVIVIATipoControlEnDatagrid.ComboBox
                            Dim cmbCelda As New BRIVIVIADataGridViewComboBoxColumn()
                            cmbCelda.Name = strNombreColumna
                            cmbCelda.DataPropertyName = strNombreColumna

                            cmbCelda.HeaderText = dtwCol.titulo
                            cmbCelda.SortMode = DataGridViewColumnSortMode.NotSortable
                            cmbCelda.ValueType = Type.GetType(dtwCol.tipodato)

                            ' drs is the class-level field. The combo's items come from the
                            ' DetalleColumnas rows for this column, or from
                            ' DetalleColumnas_Detalle when there are none.
                            drs = dsDatagridControl.DetalleColumnas.Select("columna = '" + strNombreColumna + "'", "")

                            Dim cbm As New BindingSource()

                            If drs.Length > 0 Then
                                cmbCelda.DataSource = dsDatagridControl.DetalleColumnas.Select("columna = '" + strNombreColumna + "'", "")
                            Else
                                cmbCelda.DataSource = dsDatagridControl.DetalleColumnas_Detalle.Select("columna = '" + strNombreColumna + "'", "")
                            End If

                            cmbCelda.DisplayMember = strCmbDisplayMember
                            cmbCelda.ValueMember = strCmbValueMember

                            ' DisplayStyle Nothing hides the drop-down button;
                            ' DataGridInicializarEdicion shows it again on cells it opens for
                            ' editing.
                            cmbCelda.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing

                            cmbCelda.ValueType = Type.GetType(dtwCol.tipodato)
                            cmbCelda.ReadOnly = dtwCol.sololectura

                            cmbCelda.ColumnaVisible = dtwCol.visible
                            cmbCelda.ColumnaPermiteNulos = dtwCol.permitenulos
                            cmbCelda.ColumnaSoloLectura = dtwCol.sololectura
                            cmbCelda.ColumnaTipoControl = dtwCol.tipocontrol
                            cmbCelda.ColumnaTipoDeLettra = dtwCol.tipoletra
                            cmbCelda.ColumnaValorDeSecuencia = dtwCol.valordesecuencia

                            cmbCelda.ColumnaPermiteModificarEnEdicion = dtwCol.PermiteModificarEnEdicion
                            cmbCelda.ColumnaEditarConDobleClic = dtwCol.EditarConDobleClic
                            cmbCelda.ColummnaFechaDelSistema = dtwCol.FechaDelSistema

                            If cmbCelda.ReadOnly Then
                                cmbCelda.ToolTipText = strCampoSoloLectura
                            End If

                            If dtwCol.VisibleVerColumnasChecked = 2 Then
                                cmbCelda.Visible = dtwCol.visible
                            ElseIf dtwCol.VisibleVerColumnasChecked = 1 Then
                                cmbCelda.Visible = True
                            Else
                                cmbCelda.Visible = False
                            End If

                            Me.dtgControl.Columns.Add(cmbCelda)


                        Case Is = BRIVIVIATipoControlEnDatagrid.CheckBox
                            Dim chkCol As New BRIVIVIADataGridViewCheckBoxColumn()
                            chkCol.Name = strNombreColumna
                            chkCol.DataPropertyName = strNombreColumna
                            chkCol.HeaderText = dtwCol.titulo
                            chkCol.SortMode = DataGridViewColumnSortMode.NotSortable
                            chkCol.ValueType = Type.GetType(dtwCol.tipodato)

                            chkCol.ValueType = Type.GetType(dtwCol.tipodato)
                            chkCol.ReadOnly = dtwCol.sololectura
                            chkCol.ColumnaVisible = dtwCol.visible
                            chkCol.ColumnaPermiteNulos = dtwCol.permitenulos
                            chkCol.ColumnaSoloLectura = dtwCol.sololectura
                            chkCol.ColumnaTipoControl = dtwCol.tipocontrol
                            chkCol.ColumnaTipoDeLettra = dtwCol.tipoletra
                            chkCol.ColumnaValorDeSecuencia = dtwCol.valordesecuencia
                            chkCol.ColumnaPermiteModificarEnEdicion = dtwCol.PermiteModificarEnEdicion
                            chkCol.ColumnaEditarConDobleClic = dtwCol.EditarConDobleClic
                            chkCol.ColummnaFechaDelSistema = dtwCol.FechaDelSistema


                            If chkCol.ReadOnly Then
                                chkCol.ToolTipText = strCampoSoloLectura
                            End If

                            If dtwCol.VisibleVerColumnasChecked = 2 Then
                                chkCol.Visible = dtwCol.visible
                            ElseIf dtwCol.VisibleVerColumnasChecked = 1 Then
                                chkCol.Visible = True
                            Else
                                chkCol.Visible = False
                            End If

                            Me.dtgControl.Columns.Add(chkCol)


                        Case BRIVIVIATipoControlEnDatagrid.Porcentaje
                            Dim percentageColumn As New BRIVIVIADataGridViewPercentageColumn()
                            percentageColumn.Name = strNombreColumna
                            percentageColumn.DataPropertyName = strNombreColumna
                            percentageColumn.HeaderText = dtwCol.titulo
                            percentageColumn.SortMode = DataGridViewColumnSortMode.NotSortable
                            percentageColumn.ValueType = Type.GetType(dtwCol.tipodato)

                            percentageColumn.ValueType = Type.GetType(dtwCol.tipodato)
                            percentageColumn.ReadOnly = dtwCol.sololectura
                            percentageColumn.ColumnaVisible = dtwCol.visible
                            percentageColumn.ColumnaPermiteNulos = dtwCol.permitenulos
                            percentageColumn.ColumnaSoloLectura = dtwCol.sololectura
                            percentageColumn.ColumnaTipoControl = dtwCol.tipocontrol
                            percentageColumn.ColumnaTipoDeLettra = dtwCol.tipoletra
                            percentageColumn.ColumnaValorDeSecuencia = dtwCol.valordesecuencia
                            percentageColumn.ColumnaPermiteModificarEnEdicion = dtwCol.PermiteModificarEnEdicion
                            percentageColumn.ColumnaEditarConDobleClic = dtwCol.EditarConDobleClic
                            percentageColumn.ColummnaFechaDelSistema = dtwCol.FechaDelSistema


                            percentageColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                            If percentageColumn.ReadOnly Then
                                percentageColumn.ToolTipText = strCampoSoloLectura
                            End If

                            If dtwCol.VisibleVerColumnasChecked = 2 Then
                                percentageColumn.Visible = dtwCol.visible
                            ElseIf dtwCol.VisibleVerColumnasChecked = 1 Then
                                percentageColumn.Visible = True
                            Else
                                percentageColumn.Visible = False
                            End If

                            Me.dtgControl.Columns.Add(percentageColumn)
                    End Select

                    ' The last column in the grid gets the Null event tag; InitializeListView
                    ' reads this Tag to decide which headers get the filter image.
                    dtgControl.Columns(dtgControl.Columns.Count - 1).Tag = BRIVIVIATipoEventoEnColumna.Null

                Next
                Me.dtgControl.MultiSelect = _SeleccionMultiple
                Me.dtgControl.AllowUserToResizeRows = _PermiteCambiarTamanoFila

                InitializeColumns()
                DataGridSoloLectura(True, False)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SeleccionarItemComboBox(sender As Object, e As EventArgs)
        Try


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Applies widths and colours to the columns built by LoadDataGridControl. A column whose
    ''' visible flag is False is hidden; the others keep the visibility they already have. Colours
    ''' are set only on the rows that exist at this moment.
    ''' </summary>
    Private Sub InitializeColumns()
        Try
            If Me.dtgControl.Columns.Count > 0 Then

                For Each row As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                    AjustarAnchoColumnas(row.nombre)
                    If Not row.visible Then
                        dtgControl.Columns(row.nombre).Visible = False
                    End If
                Next
                ' A bare boolean column name as a Select expression keeps the rows where
                ' sololectura is True. Their cells take the read-only colour, and combo cells lose
                ' their drop-down button. The second Select picks the rows set to False, which get
                ' the edit colour.
                Dim drs() As Data.DataRow = dsDatagridControl.Columnas.Select("sololectura")
                If drs.Length > 0 Then
                    For i As Integer = 0 To drs.Length - 1
                        Dim drCol As DatagridControlDataSet.ColumnasRow = drs(i)
                        For Each row As DataGridViewRow In dtgControl.Rows
                            row.Cells(drCol.nombre).Style.BackColor = _ColorGrillaSoloLectura
                            If drCol.tipocontrol = TorreVo.Controls.BRIVIVIATipoControlEnDatagrid.ComboBox Then
                                DirectCast(row.Cells(drCol.nombre), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                            End If
                        Next

                    Next
                End If

                Dim drs2() As Data.DataRow = dsDatagridControl.Columnas.Select("sololectura = false")
                If drs2.Length > 0 Then
                    For i As Integer = 0 To drs2.Length - 1
                        Dim drCol As DatagridControlDataSet.ColumnasRow = drs2(i)
                        For Each row As DataGridViewRow In dtgControl.Rows
                            row.Cells(drCol.nombre).Style.BackColor = _ColorGrillaEdicion
                        Next
                    Next
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sizes one grid column at 8 pixels per character plus 25. The character count is the longer
    ''' of the header text and the text of the column's maximum value in Datos. Per-column overrides
    ''' are applied afterwards. Nothing happens while boolInitialize is True.
    ''' </summary>
    Private Sub AjustarAnchoColumnas(ByVal strNombreColumna As String)
        Try

            If Not boolInitialize Then
                Dim intCaracteresMasLargo As Integer
                Dim intCambioVariable As Integer


                If strNombreColumna = "ITT_DESCRIPTION" Then
                    Dim dbIncrementar As String
                    dbIncrementar = ""
                End If

                intCambioVariable = 8

                Try

                    ' Compute returns the largest value, not the longest text. Example: header
                    ' "Importe" (7 characters) and a maximum of 12345 (5 characters) give 7 * 8 +
                    ' 25 = 81 pixels; a maximum whose text has 20 characters gives 20 * 8 + 25 =
                    ' 185. An empty table yields DBNull, whose text has length 0, so the header
                    ' decides.
                    intCaracteresMasLargo = dsDatagridControl.Datos.Compute("max(" & strNombreColumna & ")", "").ToString.Length

                    If intCaracteresMasLargo <= dtgControl.Columns(strNombreColumna).HeaderText.Length Then
                        dtgControl.Columns(strNombreColumna).Width = dtgControl.Columns(strNombreColumna).HeaderText.Length * intCambioVariable + 25
                    Else
                        dtgControl.Columns(strNombreColumna).Width = intCaracteresMasLargo * intCambioVariable + 25
                    End If

                Catch ex As Exception
                    ' If the aggregate throws, the width falls back to 165 pixels before the
                    ' overrides below.
                    dtgControl.Columns(strNombreColumna).Width = 165
                End Try

                ' drs, shared with LoadDataGridControl, is reused to fetch this column's Columnas
                ' row.
                drs = dsDatagridControl.Columnas.Select("nombre = '" + strNombreColumna + "'")

                If drs.Length > 0 Then
                    ' With automatic width, combo columns get 75 px extra for the drop-down
                    ' button. Otherwise AnchoColumnaManual replaces the computed width, unless it is 0.
                    If drs(0)("AnchoColumnaAutomatico") Then
                        If CType(drs(0), DatagridControlDataSet.ColumnasRow).tipocontrol = BRIVIVIATipoControlEnDatagrid.ComboBox Then
                            dtgControl.Columns(strNombreColumna).Width += 75
                        End If
                    ElseIf drs(0)("AnchoColumnaManual") > 0 Then
                        dtgControl.Columns(strNombreColumna).Width = drs(0)("AnchoColumnaManual")
                    End If
                End If


            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub



    ''' <summary>
    ''' Resizes every column listed in Columnas, in table order, through the single-column overload.
    ''' </summary>
    Private Sub AjustarAnchoColumnas()
        Try
            For i As Integer = 0 To dsDatagridControl.Columnas.Count - 1
                AjustarAnchoColumnas(dsDatagridControl.Columnas(i).nombre)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Locks or opens every grid row and paints its cells with the matching colour; nothing happens
    ''' while the grid has no columns or no rows. When boolAplicarATodasLasColumnas is False,
    ''' DataGridInicializarEdicion runs next, so with boolSoloLectura True only the double-click
    ''' columns stay locked. Passing True leaves the whole grid as set here.
    ''' </summary>
    Public Sub DataGridSoloLectura(ByVal boolSoloLectura As Boolean, ByVal boolAplicarATodasLasColumnas As Boolean)
        Try

            If dtgControl.Columns.Count > 0 And dtgControl.Rows.Count > 0 Then
                If boolSoloLectura Then

                    For Each dataGridViewColumn As DataGridViewColumn In dtgControl.Columns
                        ' Combo cells also lose their drop-down button while locked.
                        If dtgControl(dataGridViewColumn).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                            For Each dgvRow As DataGridViewRow In dtgControl.Rows
                                dgvRow.ReadOnly = True
                                dgvRow.Cells(dataGridViewColumn.Name).Style.BackColor = _ColorGrillaSoloLectura
                                DirectCast(dgvRow.Cells(dataGridViewColumn.Name), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                            Next
                        Else
                            For Each dgvRow As DataGridViewRow In dtgControl.Rows
                                dgvRow.ReadOnly = True
                                dgvRow.Cells(dataGridViewColumn.Name).Style.BackColor = _ColorGrillaSoloLectura
                            Next
                        End If
                    Next
                Else
                    For Each dataGridViewColumn As DataGridViewColumn In dtgControl.Columns
                        ' This writes the class-level strNombreColumna, leaving it holding the
                        ' last grid column's name.
                        strNombreColumna = dataGridViewColumn.Name
                        For Each dgvRow As DataGridViewRow In dtgControl.Rows
                            dgvRow.ReadOnly = False
                            dgvRow.Cells(dataGridViewColumn.Name).Style.BackColor = _ColorGrillaEdicion
                        Next
                    Next
                End If
                If boolAplicarATodasLasColumnas = False Then
                    DataGridInicializarEdicion()
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' True as soon as any Columnas row is flagged EditarConDobleClic; False when none is,
    ''' including when Columnas is empty.
    ''' </summary>
    Public Function PermiteEditarConDobleClic() As Boolean
        Try
            For i As Integer = 0 To dsDatagridControl.Columnas.Count - 1
                If dsDatagridControl.Columnas(i).EditarConDobleClic Then
                    Return True
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reopens the cells of each grid column whose ColumnaEditarConDobleClic is False, giving them
    ''' the edit colour and, for combos, the drop-down button. Cells of double-click columns stay
    ''' locked when their row was read-only.
    ''' </summary>
    Public Sub DataGridInicializarEdicion()
        Try
            ' This local hides the class-level field of the same name, so that field is not
            ' changed here.
            Dim strNombreColumna As String = String.Empty
            For Each dataGridViewColumn As DataGridViewColumn In dtgControl.Columns
                strNombreColumna = dataGridViewColumn.Name
                If Not dtgControl(dataGridViewColumn).ColumnaEditarConDobleClic Then
                    For Each dgvRow As DataGridViewRow In dtgControl.Rows
                        ' Mono keeps every cell of a read-only row locked. As on Windows, the row is
                        ' opened and its other cells keep the lock each on its own.
                        If dgvRow.ReadOnly Then
                            ' The cell locks must come before the row is opened; opening the row
                            ' first would leave every cell in it editable. After the first
                            ' reopened column has done this, the row is no longer read-only, so
                            ' later columns skip the step and open only their own cell.
                            For Each Celda As DataGridViewCell In dgvRow.Cells : Celda.ReadOnly = True : Next
                            dgvRow.ReadOnly = False
                        End If
                        dgvRow.Cells(strNombreColumna).ReadOnly = False
                        dgvRow.Cells(dataGridViewColumn.Name).Style.BackColor = _ColorGrillaEdicion
                        If dtgControl(dataGridViewColumn).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                            DirectCast(dgvRow.Cells(strNombreColumna), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton

                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Runs Ordenamiento and shows any error to the user instead of letting it leave the click
    ''' event.
    ''' </summary>
    Private Sub btnOrdenamiento_Click(sender As Object, e As EventArgs) Handles btnOrdenamiento.Click
        Try
            Ordenamiento()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub



End Class
