' Loads a caller's DataTable into the control's typed dataset, builds and formats the grid's
' columns from the Columnas metadata rows, switches cells between read-only and editable, and
' passes button and grid actions on as events. LoadDatos fills dsDatagridControl.Datos, normalizes
' checkbox and null values, accepts changes, runs InitializeColumns and binds DataGridView1.
' LoadDataGridControl creates dtgControl's columns from Columnas, then calls InitializeColumns and
' DataGridSoloLectura. The methods share the fields strNombreColumna and drs, the two grid colors
' and dsDatagridControl, so each of them overwrites the name and row lookups the previous one
' left. The private wrappers at the end raise their events only while _boolConfimandoCambios is
' False.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.OleDb
Imports TorreVo.Controls
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu
Imports System.Data

Partial Public Class BRIVIVIADatagridControlGroup
    Inherits System.Windows.Forms.UserControl
#Region "Funciones Publicas"
	''' <summary>
	''' Copies an external table into Datos. It renames columns, optionally registers them, merges
	''' the rows, replaces checkbox codes and nulls, and then builds the grid state from the result.
	''' </summary>
	Public Sub LoadDatos(ByVal DataTable As DataTable)
		Try

			Me.Cursor = Cursors.WaitCursor

			For intIndexColumns As Integer = 0 To DataTable.Columns.Count - 1
				' The caller's own table is renamed in place: "Fecha Alta" becomes "Fecha_Alta".
				' This happens before the merge so that the names line up with the Datos columns
				' and the Columnas.nombre values used in the Select filters and Compute
				' expressions.
				DataTable.Columns(intIndexColumns).ColumnName = DataTable.Columns(intIndexColumns).ColumnName.ToString().Replace(" ", "_")
			Next
			'Se carga dinamicamente la(s) columna(s) en el Datagridview cuando esta configurado para que adicione automáticamente las columas de la tabla
			If _TipoAdicionColumnas = TipoAdicionColumnas.Automatico Then

				For Each colValue As DataColumn In DataTable.Columns()
					' In automatic mode each source column is registered under its own name as a
					' TextBox column, with a fixed set of default arguments, the control's
					' _EditarConDobleClic setting and a type mapped through GetTypeFiled.
					AgregarColumnas(colValue.ColumnName, colValue.ColumnName, _EditarConDobleClic, GetTypeFiled(colValue.DataType), TipoCampoDataGridView.TextBox, False, True, True, TipoOrden.PorDefecto, True, True, 100, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Null, "", False, False, Nothing)
				Next
			End If

			dsDatagridControl.Datos.Clear()
			' MissingSchemaAction.Ignore drops any source column that Datos does not already
			' define, so only data for known columns is kept.
			dsDatagridControl.Datos.Merge(DataTable, True, MissingSchemaAction.Ignore)

			For Each colValue As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
				' Fetches the metadata row again by name so its fields can be read by string key.
				drs = dsDatagridControl.Columnas.Select("nombre = '" & colValue.nombre & "'", "")
				If drs.Length > 0 Then
					'Si la columna es de tipo CheckBox se configura aqui
					If drs(0).Item("checkboxvalorhomologado") Then
						For Each rowSql As DatagridControlDataSet.DatosRow In dsDatagridControl.Datos
							If rowSql.Item(colValue.nombre) = drs(0).Item("CheckBoxValorHomologadoVerdadero").ToString.Trim Then
								rowSql.Item(colValue.nombre) = True
							Else
								rowSql.Item(colValue.nombre) = False
							End If

						Next
					Else
						'A los columnas que permiten nulos se le agrega un registros a vacio o sy aplica o a 0 para poder
						'Realizar operacions como suma de columnas 
						For Each rowSql As DatagridControlDataSet.DatosRow In dsDatagridControl.Datos
							' Nulls get a neutral value so columns can be summed: 0, empty text,
							' 01/01/0001, or False for booleans. Values of any other TipoDato stay
							' null.
							If rowSql.IsNull(colValue.nombre) Then
								' tipodato holds a type name. Type.GetType resolves that name, and
								' TipoDeDato then classifies the result into one of the TipoDato
								' cases below.
								Select Case TipoDeDato(System.Type.GetType(dsDatagridControl.Columnas.Select("nombre = '" & colValue.nombre & "'")(0).Item("tipodato")))
									Case TipoDato.Decimal
										rowSql.Item(colValue.nombre) = 0
									Case TipoDato.Texto
										rowSql.Item(colValue.nombre) = ""
									Case TipoDato.Fecha
										rowSql.Item(colValue.nombre) = "01/01/0001"
									Case TipoDato.Booleano
										rowSql.Item(colValue.nombre) = False
								End Select
							End If
						Next
					End If
				End If

			Next
			' Accepting here marks the merged rows and every substituted value as unchanged, so
			' only later edits appear as pending changes.
			dsDatagridControl.Datos.AcceptChanges()
			' InitializeColumns works on dtgControl's columns and rows, and it runs before Datos
			' is assigned to DataGridView1.
			InitializeColumns()
			DataGridView1.DataSource = Me.dsDatagridControl.Datos
		Catch ex As Exception
			Throw ex
		Finally
			' The cursor is restored whether loading succeeded or threw.
			Me.Cursor = Cursors.Default
		End Try

	End Sub
#End Region

#Region "LoadDataGridControl"
	''' <summary>
	''' Creates one dtgControl column per Columnas row and picks the column class from tipocontrol.
	''' A row whose tipocontrol matches none of the four cases adds no column.
	''' </summary>
	Private Sub LoadDataGridControl()
		Try
			Dim StrFieldName As String = String.Empty

			dtgControl.SelectionMode = _TipoSeleccion
			dtgControl.ColorGrillaEdicion = CCLColorGrillaEdicion
			dtgControl.ColorGrillaSoloLectura = CCLColorGrillaSoloLectura
			dtgControl.CCLModoDeAccesoADatos = CCLModoDeAccesoADatos

			For IndexColum As Integer = 0 To dsDatagridControl.Columnas.Count - 1
				StrFieldName = dsDatagridControl.Columnas(IndexColum).nombre
				'En esta variable se asigna el nombre de la columan para usarlo afuera del ciclo
				strNombreColumna = StrFieldName
				Select Case dsDatagridControl.Columnas(IndexColum).tipocontrol
					Case TipoCampoDataGridView.TextBox

						' Each column is bound to the Datos column of the same name through
						' DataPropertyName. The metadata is copied into the Columna* properties,
						' which InitializeColumns, DataGridSoloLectura and
						' DataGridInicializarEdicion read back through the dtgControl name
						' indexer.
						Dim ColText As New TorreVo.BRIVIVIADataGridViewTextBoxColumn
						ColText.Name = strNombreColumna
						ColText.DataPropertyName = strNombreColumna
						ColText.HeaderText = dsDatagridControl.Columnas(IndexColum).titulo
						ColText.SortMode = DataGridViewColumnSortMode.NotSortable
						ColText.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						ColText.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						ColText.ReadOnly = dsDatagridControl.Columnas(IndexColum).sololectura
						ColText.MaxInputLength = dsDatagridControl.Columnas(IndexColum).maxlength
						ColText.ColumnaVisible = dsDatagridControl.Columnas(IndexColum).visible
						ColText.ColumnaPermiteNulos = dsDatagridControl.Columnas(IndexColum).permitenulos
						ColText.ColumnaSoloLectura = dsDatagridControl.Columnas(IndexColum).sololectura
						ColText.ColumnaTipoControl = dsDatagridControl.Columnas(IndexColum).tipocontrol
						ColText.ColumnaTipoDeLettra = dsDatagridControl.Columnas(IndexColum).tipoletra
						ColText.ColumnaValorDeSecuencia = dsDatagridControl.Columnas(IndexColum).valordesecuencia
						ColText.ColumnaPermiteModificarEnEdicion = dsDatagridControl.Columnas(IndexColum).PermiteModificarEnEdicion
						ColText.ColumnaEditarConDobleClic = dsDatagridControl.Columnas(IndexColum).EditarConDobleClic

						If ColText.ReadOnly Then
							ColText.ToolTipText = strCampoSoloLectura
						End If

						ColText.Visible = dsDatagridControl.Columnas(IndexColum).visible
						' A display format is applied only when Formato is non-empty. Otherwise
						' the cell style's default format stays.
						If Not String.IsNullOrEmpty(dsDatagridControl.Columnas(IndexColum).Formato) Then
							ColText.DefaultCellStyle.Format = dsDatagridControl.Columnas(IndexColum).Formato
						End If
						' Every created column is frozen, so under DataGridView rules it does not
						' move during horizontal scrolling.
						ColText.Frozen = True
						dtgControl.Columns.Add(ColText)

					Case TipoCampoDataGridView.ComboBox

						Dim ColCombo As New TorreVo.BRIVIVIADataGridViewComboBoxColumn
						ColCombo.Name = strNombreColumna
						ColCombo.DataPropertyName = strNombreColumna
						ColCombo.HeaderText = dsDatagridControl.Columnas(IndexColum).titulo
						ColCombo.SortMode = DataGridViewColumnSortMode.NotSortable
						ColCombo.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						' The combo's items are the DetalleColumnas rows whose columna equals this
						' column's name, shown through strCmbDisplayMember and strCmbValueMember.
						ColCombo.DataSource = dsDatagridControl.DetalleColumnas.Select("columna = '" & strNombreColumna & "'", "")
						ColCombo.DisplayMember = strCmbDisplayMember
						ColCombo.ValueMember = strCmbValueMember
						' With DisplayStyle Nothing the drop-down button stays hidden until
						' DataGridInicializarEdicion switches editable combo cells to
						' DropDownButton.
						ColCombo.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
						ColCombo.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						ColCombo.ReadOnly = dsDatagridControl.Columnas(IndexColum).sololectura
						ColCombo.ColumnaVisible = dsDatagridControl.Columnas(IndexColum).visible
						ColCombo.ColumnaPermiteNulos = dsDatagridControl.Columnas(IndexColum).permitenulos
						ColCombo.ColumnaSoloLectura = dsDatagridControl.Columnas(IndexColum).sololectura
						ColCombo.ColumnaTipoControl = dsDatagridControl.Columnas(IndexColum).tipocontrol
						ColCombo.ColumnaTipoDeLettra = dsDatagridControl.Columnas(IndexColum).tipoletra
						ColCombo.ColumnaValorDeSecuencia = dsDatagridControl.Columnas(IndexColum).valordesecuencia
						ColCombo.ColumnaPermiteModificarEnEdicion = dsDatagridControl.Columnas(IndexColum).PermiteModificarEnEdicion
						ColCombo.ColumnaEditarConDobleClic = dsDatagridControl.Columnas(IndexColum).EditarConDobleClic
						If ColCombo.ReadOnly Then
							ColCombo.ToolTipText = strCampoSoloLectura
						End If

						ColCombo.Visible = dsDatagridControl.Columnas(IndexColum).visible
						ColCombo.Frozen = True

						dtgControl.Columns.Add(ColCombo)

					Case TipoCampoDataGridView.CheckBox
						' Checkbox columns copy the same metadata as text columns, but set no
						' MaxInputLength and no Formato.
						Dim ColCheckText As New TorreVo.BRIVIVIADataGridViewCheckBoxColumn
						ColCheckText.Name = strNombreColumna
						ColCheckText.DataPropertyName = strNombreColumna
						ColCheckText.HeaderText = dsDatagridControl.Columnas(IndexColum).titulo
						ColCheckText.SortMode = DataGridViewColumnSortMode.NotSortable
						ColCheckText.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						ColCheckText.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						ColCheckText.ReadOnly = dsDatagridControl.Columnas(IndexColum).sololectura
						ColCheckText.ColumnaVisible = dsDatagridControl.Columnas(IndexColum).visible
						ColCheckText.ColumnaPermiteNulos = dsDatagridControl.Columnas(IndexColum).permitenulos
						ColCheckText.ColumnaSoloLectura = dsDatagridControl.Columnas(IndexColum).sololectura
						ColCheckText.ColumnaTipoControl = dsDatagridControl.Columnas(IndexColum).tipocontrol
						ColCheckText.ColumnaTipoDeLettra = dsDatagridControl.Columnas(IndexColum).tipoletra
						ColCheckText.ColumnaValorDeSecuencia = dsDatagridControl.Columnas(IndexColum).valordesecuencia
						ColCheckText.ColumnaPermiteModificarEnEdicion = dsDatagridControl.Columnas(IndexColum).PermiteModificarEnEdicion
						ColCheckText.ColumnaEditarConDobleClic = dsDatagridControl.Columnas(IndexColum).EditarConDobleClic
						If ColCheckText.ReadOnly Then
							ColCheckText.ToolTipText = strCampoSoloLectura
						End If

						ColCheckText.Visible = dsDatagridControl.Columnas(IndexColum).visible
						ColCheckText.Frozen = True

						dtgControl.Columns.Add(ColCheckText)

					Case TipoCampoDataGridView.Porcentaje
						' Percentage columns follow the same pattern with the percentage column
						' class.
						Dim colPercentage As New TorreVo.BRIVIVIADataGridViewPercentageColumn
						colPercentage.Name = strNombreColumna
						colPercentage.DataPropertyName = strNombreColumna
						colPercentage.HeaderText = dsDatagridControl.Columnas(IndexColum).titulo
						colPercentage.SortMode = DataGridViewColumnSortMode.NotSortable
						colPercentage.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						colPercentage.ValueType = System.Type.GetType(dsDatagridControl.Columnas(IndexColum).tipodato)
						colPercentage.ReadOnly = dsDatagridControl.Columnas(IndexColum).sololectura
						colPercentage.ColumnaVisible = dsDatagridControl.Columnas(IndexColum).visible
						colPercentage.ColumnaPermiteNulos = dsDatagridControl.Columnas(IndexColum).permitenulos
						colPercentage.ColumnaSoloLectura = dsDatagridControl.Columnas(IndexColum).sololectura
						colPercentage.ColumnaTipoControl = dsDatagridControl.Columnas(IndexColum).tipocontrol
						colPercentage.ColumnaTipoDeLettra = dsDatagridControl.Columnas(IndexColum).tipoletra
						colPercentage.ColumnaValorDeSecuencia = dsDatagridControl.Columnas(IndexColum).valordesecuencia
						colPercentage.ColumnaPermiteModificarEnEdicion = dsDatagridControl.Columnas(IndexColum).PermiteModificarEnEdicion
						colPercentage.ColumnaEditarConDobleClic = dsDatagridControl.Columnas(IndexColum).EditarConDobleClic

						If colPercentage.ReadOnly Then
							colPercentage.ToolTipText = strCampoSoloLectura
						End If

						colPercentage.Visible = dsDatagridControl.Columnas(IndexColum).visible
						colPercentage.Frozen = True

						dtgControl.Columns.Add(colPercentage)

				End Select
			Next 'Consulto columnas de la grilla

			' Accepts changes across the whole dataset, Columnas and DetalleColumnas included.
			dsDatagridControl.AcceptChanges()
			dtgControl.MultiSelect = _SeleccionMultiple
			dtgControl.AllowUserToResizeRows = _PermiteCambiarTamanoFila
			InitializeColumns()
			' Everything is painted read-only first. Because the second argument is False,
			' DataGridInicializarEdicion then reopens every column not marked EditarConDobleClic,
			' so only double-click columns remain locked after loading.
			DataGridSoloLectura(True, False)

		Catch ex As Exception
			Throw ex
		End Try
	End Sub
#End Region

#Region "SeleccionarItemComboBox"
	Private Sub SeleccionarItemComboBox(ByVal sender As Object, ByVal e As System.EventArgs)
		Try

		Catch ex As Exception
			ShowError(ex.Message)
		End Try
	End Sub
#End Region

#Region "InitializeColumns"
	''' <summary>
	''' Does nothing while dtgControl has no columns. Otherwise, for each Columnas row it sets the
	''' width, colors every existing row's cell according to sololectura, and hides columns whose
	''' ColumnaVisible is False. Each Columnas name must exist as a dtgControl column, or the
	''' indexer lookups fail.
	''' </summary>
	Private Sub InitializeColumns()
		Try

			If Me.dtgControl.Columns.Count > 0 Then

				For IndexColum As Integer = 0 To dsDatagridControl.Columnas.Count - 1

					strNombreColumna = dsDatagridControl.Columnas(IndexColum).nombre

					AjustarAnchoColumnas(strNombreColumna)


					For Each row As DataGridViewRow In dtgControl.Rows
						If dsDatagridControl.Columnas(IndexColum).sololectura Then
							row.Cells(strNombreColumna).Style.BackColor = _ColorGrillaSoloLectura
							If dtgControl(strNombreColumna).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
								' Read-only combo cells lose their drop-down button, so only the
								' value shows.
								CType(row.Cells(strNombreColumna), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
							End If

						Else
							row.Cells(strNombreColumna).Style.BackColor = _ColorGrillaEdicion
						End If

					Next

					'Visualizacion de columnas
					If Not dtgControl(strNombreColumna).ColumnaVisible Then
						' This only hides columns; it never sets Visible back to True.
						dtgControl.Columns(strNombreColumna).Visible = False
					End If
				Next
			End If
		Catch ex As Exception
			Throw ex
		End Try

	End Sub
#End Region

#Region "AjustarAnchoColumnas"
    ''' <summary>
    ''' Skipped entirely while boolInitialize is True. The width is 8 pixels per character of the
    ''' longer of the header text and the column's maximum value, plus 5. With header "Cantidad" (8
    ''' chars) and a maximum of 12345 (5 chars) the width is 8*8+5=69. A maximum of "Descripcion
    ''' larga" (17 chars) gives 141.
    ''' </summary>
    Private Sub AjustarAnchoColumnas(ByVal strNombreColumna As String)

        Dim intFactorMultiplicador As Integer = 8
        If Not boolInitialize Then
            Try
                Try
                    ' The text measured is the maximum value, not the longest one, so for text
                    ' columns the alphabetically largest string sets the width. With no rows,
                    ' Compute yields DBNull, whose text is empty, and the header length wins.
                    If CInt(dsDatagridControl.Datos.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) < CInt(dtgControl.Columns(strNombreColumna).HeaderText.Length.ToString) Then
                        dtgControl.Columns(strNombreColumna).Width = CInt(dtgControl.Columns(strNombreColumna).HeaderText.Length.ToString) * intFactorMultiplicador + 5
                    Else
                        dtgControl.Columns(strNombreColumna).Width = CInt(dsDatagridControl.Datos.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * intFactorMultiplicador + 5
                    End If
                Catch ex As Exception
                    ' Any failure while computing or reading the widths falls back to 150 pixels.
                    dtgControl.Columns(strNombreColumna).Width = 150
                End Try

                'En esta seccion se evalua si tiene un ancho de columna con tamanio manual
                drs = dsDatagridControl.Columnas.Select("nombre = '" & strNombreColumna & "'")
                If drs.Length > 0 Then
                    If drs(0).Item("AnchoColumnaAutomatico") Then
                        'Se obtine si la celda es de tipocontrol ComboBox para adicionarle un espacio
                        Dim dgvCCLCCRow As DatagridControlDataSet.ColumnasRow = drs(0)
                        If dgvCCLCCRow.tipocontrol = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                            dtgControl.Columns(strNombreColumna).Width += 50
                        End If
                    Else
                        dtgControl.Columns(strNombreColumna).Width = drs(0).Item("AnchoColumnaManual")
                    End If
                End If

            Catch ex As Exception
                Throw ex
            End Try
        End If


    End Sub
#End Region

#Region "AjustarAnchoColumnas"
	''' <summary>
	''' Sizes every Columnas column in order. The boolInitialize guard applies to each call.
	''' </summary>
	Private Sub AjustarAnchoColumnas()
		Try

			For IndexColum As Integer = 0 To dsDatagridControl.Columnas.Count - 1

				AjustarAnchoColumnas(dsDatagridControl.Columnas(IndexColum).nombre)


			Next

		Catch ex As Exception
			Throw ex
		End Try

	End Sub
#End Region

#Region "DataGridSoloLectura"
	''' <summary>
	''' Sets each row's ReadOnly and paints every cell with the read-only or the edit color. Combo
	''' buttons are hidden only on the read-only branch.
	''' </summary>
	Public Sub DataGridSoloLectura(ByVal boolSoloLectura As Boolean, ByVal boolAplicarATodasLasColumnas As Boolean)
		Try
			Dim StrFieldName As String = String.Empty

			For Each Row As DataGridViewRow In dtgControl.Rows
				Row.ReadOnly = boolSoloLectura
				For Each CurrentCell As DataGridViewColumn In dtgControl.Columns


					StrFieldName = CurrentCell.Name
					If boolSoloLectura Then
						Row.Cells(StrFieldName).Style.BackColor = _ColorGrillaSoloLectura
						If dtgControl(CurrentCell).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
							CType(Row.Cells(StrFieldName), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
						End If

					Else
						Row.Cells(CurrentCell.Name).Style.BackColor = _ColorGrillaEdicion
					End If
				Next
			Next

			' With boolAplicarATodasLasColumnas False, DataGridInicializarEdicion runs even after
			' a read-only pass. Non-double-click columns become writable again, so the call (True,
			' False) locks only double-click columns.
			If Not boolAplicarATodasLasColumnas Then
				DataGridInicializarEdicion()
			End If

		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' Returns True at the first Columnas row marked EditarConDobleClic, and False when none is
	''' marked or Columnas is empty.
	''' </summary>
	Public Function PermiteEditarConDobleClic() As Boolean
		Try
			For IndexColum As Integer = 0 To dsDatagridControl.Columnas.Count - 1
				If dsDatagridControl.Columnas(IndexColum).EditarConDobleClic Then
					Return True
				End If
			Next
		Catch ex As Exception
			Throw ex
		End Try
		Return False
	End Function

	''' <summary>
	''' Leaves double-click columns as they are. Every other cell becomes writable and edit-colored,
	''' and combo cells show their drop-down button.
	''' </summary>
	Public Sub DataGridInicializarEdicion()
		Dim StrFieldName As String = String.Empty
		Try
			For Each Row As DataGridViewRow In dtgControl.Rows
				For Each CurrentCell As DataGridViewColumn In dtgControl.Columns
					StrFieldName = CurrentCell.Name
					If Not dtgControl(CurrentCell).ColumnaEditarConDobleClic Then
						Row.Cells(StrFieldName).ReadOnly = False
						Row.Cells(CurrentCell.Name).Style.BackColor = _ColorGrillaEdicion

						If dtgControl(CurrentCell).ColumnaTipoControl = TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
							CType(Row.Cells(StrFieldName), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
						End If
					End If
				Next
			Next
		Catch ex As Exception
			Throw ex
		End Try

	End Sub
#End Region


#Region "Ordenamiento"

	Private Sub btnOrdenamiento_Click(sender As Object, e As EventArgs) Handles btnOrdenamiento.Click
		Try
			Ordenamiento()
		Catch ex As Exception
			TorreVo.CCLUtilidades.ShowError(ex.Message)
		End Try

	End Sub

	Private Sub Ordenamiento()

	End Sub

#End Region

#Region "Consutar datos"
	Private Sub _ConsultarDatos(ByVal dtgControl As BRIVIVIADatagridControlGroup)
		RaiseEvent CCLConsultarDatos(dtgControl)
	End Sub
#End Region

#Region "Eliminar filas"

	''' <summary>
	''' Nothing is removed here. The current row and cell are handed to CCLEliminarFila handlers.
	''' </summary>
	Private Sub _EliminarFila(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell)
		RaiseEvent CCLEliminarFila(Row, CurrentCell)
	End Sub


	Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
		Try

		Catch ex As Exception
			ShowError(ex.Message)
		End Try

	End Sub

	Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
		Try

			' A current cell is required. The row comes from bsDatagridControl.Current, which must
			' be a DataRowView for the cast to succeed, and totals are recalculated after the
			' handlers return.
			If dtgControl.CurrentCell IsNot Nothing Then
				_EliminarFila(CType(bsDatagridControl.Current, DataRowView).Row, dtgControl.CurrentCell)
				ActualizarTotales()
			End If

		Catch ex As Exception
			Throw ex
		End Try
	End Sub

#End Region


#Region "Agregar y modificar"

    Private Sub btnAgergar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click

        Try
            ' Focus is taken off dtgControl before the add logic runs.
            Button1.Focus()


            'Se pregunta si esta activo el chk para cancelar cambios del detalle
            If Not dtgControl.CancelarCambios Then
                RaiseEvent CCLAgregarClick(sender, e)
                AgregarRegistro()
            End If

        Catch ex As Exception
            ShowError(ex.Message)
        Finally
            dtgControl.AgregandoFilaNueva = False
            ActualizarTotales()
        End Try
    End Sub
#End Region

#Region "Procesos Externos"

	Private Sub _AbrirFormularioDeEdicion(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell)
		RaiseEvent CCLAbrirFormularioDeEdicion(Row, CurrentCell)
	End Sub

	Private Sub _AbrirFormularioDeAdicion()
		RaiseEvent CCLAbrirFormularioDeAdicion()

	End Sub

#End Region

#Region "Eventos datagridview"

	''' <summary>
	''' Handlers receive CeldaConError and MensajeError ByRef, so values they set reach this
	''' method's caller. The event is suppressed while _boolConfimandoCambios is True.
	''' </summary>
	Private Sub _CeldaModificada(ByVal Row As DataRow, ByVal sender As Object, ByVal e As DataGridViewCellEventArgs, ByVal RowState As DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String)
		If Not _boolConfimandoCambios Then
			RaiseEvent CCLCeldaModificada(Row, sender, e, RowState, NombreColumna, TipoAccesoDatos, CeldaConError, MensajeError)
		End If
	End Sub
	Private Sub _FilaModificada(ByVal Row As Object, ByVal sender As Object, ByVal e As Windows.Forms.DataGridViewCellEventArgs)
		If Not _boolConfimandoCambios Then
			RaiseEvent CCLFilaModificada(Row, sender, e)
			' After the handlers run, the row's edits are accepted, so they no longer count as
			' pending changes. Row must be a DataRowView.
			CType(Row, DataRowView).Row.AcceptChanges()
		End If
	End Sub

	Private Sub _ValidarCelda(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)

		If Not _boolConfimandoCambios Then
			' Handlers can set e.Cancel on the validating arguments to reject the cell value.
			RaiseEvent CCLValidarCelda(Row, sender, e)
		End If
	End Sub

	Private Sub _ValidarFila(ByVal Row As Object, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)

		If Not _boolConfimandoCambios Then
			' Raised with cancellable arguments, so handlers can stop the row from being
			' committed. Like the others, it is silent while changes are being confirmed.
			RaiseEvent BRIVIVIAValidarFila(Row, sender, e)
		End If
	End Sub

#End Region


End Class
