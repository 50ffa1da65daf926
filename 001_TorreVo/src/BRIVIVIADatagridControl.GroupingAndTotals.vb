Imports System.Data.OleDb
Imports TorreVo.CCLUtilidades
Imports TorreVo.Crypto
Imports System.Drawing.Printing
Imports SigwareControlsC
Imports System.ComponentModel
Imports TorreVo.CCLDataGridView
Imports TorreVo.BRIVIVIADataGridViewEditComboBoxColumn
Imports TorreVo.BRIVIVIADataGridViewEditCalendarColumn
Imports TorreVo.BRIVIVIADataGridViewEditAutoCompleteColumn
Imports TorreVo.BRIVIVIADataGridViewEditComboBoxColumnNoAuto
Imports TorreVo.BRIVIVIADataGridViewCheckBoxCellTri.Checked
Imports TorreVo.BRIVIVIADataGridViewCheckBoxCellBRIVIVIA
Imports TorreVo.BRIVIVIADataGridViewEditCalendarColumn.BRIVIVIADataGridViewEditCalendarCell
Imports TorreVo.BRIVIVIADataGridViewCheckBoxCellTri
Imports System.Runtime.CompilerServices

Partial Public Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

#Region " Propiedades de NO GUARDABLES"

#End Region

#Region " Propiedades de GUARDABLES "

#End Region

#Region " Control Fields "
    'vars used in the context menues

#End Region

#Region " Variables Privadas "
#End Region

#Region " Componentes definidos de los contextos de los botones (botones, columnas y filtros) "

#End Region

#Region " Funciones Privadas "
#Region " Metodos Inicializar "
    'Se encarga de llenar el control con las columnas que el usuario elija.  
    Private Sub LoadVerColumnasAgrupamiento()
        Try
            'Se inicializan los datatables que se usan para llenar el datagrid
            'y el listView que se usa para la configuracion del agrupamiento.  
            dsDatagridControl.columnasdisponibles.Clear()
            dsDatagridControl.columnasdisponiblesagrupamiento.Clear()
            dsDatagridControl.columnastotalesdisponibles.Clear()

            Me.btnAgrupamiento.DropDownItems.Clear()
            Me.btnAgrupamiento.Visible = False

            Dim num As Integer = 1
            ' Only columns checked in the column menu are offered for grouping and totals.
            Dim rows() As DataRow = dsDatagridControl.Columnas.Select("VisibleVerColumnasChecked = 1")

            'Se realiza un for para cada uno de los registros disponibles, en el cual
            'se llena el control con las columnas que el usuario requiera. 
            If rows.Length > 0 Then
                'Se muestra el item en el menu: si permite el agrupamiento. 
                Me.btnAgrupamiento.Visible = True
                Dim visible As Boolean = True
                Dim sel As Boolean = False
                Dim agrupamiento As Boolean = False

                Dim fila As DatagridControlDataSet.ColumnasRow
                For Each fila In rows
                    sel = False
                    visible = False
                    If fila.visible = True Then
                        'Se valida la condicion para mostrar todos los items del Listview.  
                        If _VerColumnasVisualizarTodas = True Then
                            visible = True
                        ElseIf num <= _VerColumnasCantidadMaxima Then
                            visible = True
                        End If

                        ' The menu item Name is the column name. The lookups by key below and
                        ' SeleccionarColumnaAgrupamiento depend on this.
                        Me.btnAgrupamiento.DropDownItems.Add(fila.nombre).Name = fila.nombre

                        drs = dsDatagridControl.Columnas.Select("nombre = '" & fila.nombre & "'")
                        If drs.Length > 0 Then
                            sel = CBool(drs(0)!Agrupacion)
                            If agrupamiento = False AndAlso sel = True Then
                                agrupamiento = True
                            End If
                        End If

                        CType(Me.btnAgrupamiento.DropDownItems(fila.nombre), ToolStripMenuItem).Checked = sel
                        Me.btnAgrupamiento.DropDownItems(fila.nombre).ToolTipText = fila.titulo
                        Me.btnAgrupamiento.DropDownItems(fila.nombre).Tag = TipoColumna.Generica
                        Me.btnAgrupamiento.DropDownItems(fila.nombre).Text = fila.titulo
                        Me.btnAgrupamiento.DropDownItems(fila.nombre).Visible = True
                        AddHandler Me.btnAgrupamiento.DropDownItems(fila.nombre).Click, AddressOf SeleccionarColumnaAgrupamiento

                        'Se llena el dataset con las columnas disponibles, algunas de ellas
                        'las que no estan en el dsagrupamiento son las funciones y se llenan en el evento load
                        dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(fila.nombre, fila.titulo)

                        drs = dsDatagridControl.columnasagrupamiento.Select("nombre = '" & fila.nombre & "'")
                        If drs.Length = 0 Then
                            dsDatagridControl.columnasdisponiblesagrupamiento.AddcolumnasdisponiblesagrupamientoRow(fila.nombre, fila.titulo)
                        End If

                        drs = dsDatagridControl.columnastotalesdisponibles.Select("nombre = '" & fila.nombre & "'")
                        If drs.Length = 0 Then
                            ' DateTime columns are never offered for totals, which matches
                            ' InitTotales leaving dates without a total.
                            If fila.tipodato <> GetType(DateTime).ToString Then
                                dsDatagridControl.columnastotalesdisponibles.AddcolumnastotalesdisponiblesRow(fila.nombre, fila.titulo)
                            End If
                        End If

                        num += 1
                    End If
                Next

                'Se agrega la fila vacia al listbox y al ContextMenu sólo si NO esta configurado 
                'para visualizar todas las columnas
                If agrupamiento = True Then
                    Me.btnAgrupamiento.DropDownItems.Add(strNingunGrupo).Name = strNingunGrupo
                    CType(Me.btnAgrupamiento.DropDownItems(strNingunGrupo), ToolStripMenuItem).Checked = False
                    Me.btnAgrupamiento.DropDownItems(strNingunGrupo).Tag = TipoColumna.Personalizada
                    AddHandler Me.btnAgrupamiento.DropDownItems(strNingunGrupo).Click, AddressOf SeleccionarColumnaAgrupamiento

                    Me.btnAgrupamiento.DropDownItems.Add(strTotalizarGrupo).Name = strTotalizarGrupo
                    Me.btnAgrupamiento.DropDownItems(strTotalizarGrupo).Tag = TipoColumna.Personalizada
                    AddHandler Me.btnAgrupamiento.DropDownItems(strTotalizarGrupo).Click, AddressOf SeleccionarColumnaAgrupamiento
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    'Esta funcion realiza las condiciones para el manejo de las propiedades 
    'VerColumnasVisualizarTodas y VerColumnasCantidadMaxima.  El listview
    'es el que se configura con el agrupamiento.  
    Private Sub InitializeGroupsListView()
        Try
            Dim lv As New ListView
            Dim filw As DatagridControlDataSet.ColumnasRow()
            Dim lvij As ListViewItem
            Dim lvit As ListViewItem

            Dim tocont As Integer = 0
            Dim ContxGrupo As Integer = 0
            Dim Total As Decimal = 0
            Dim totalgrupo As String = ""
            Dim lvsi As ListViewItem.ListViewSubItem

            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor show before the long rebuild starts.
            Application.DoEvents()
            Application.DoEvents()

            ' Nothing is built unless at least one column is set up for grouping.
            If dsDatagridControl.columnasagrupamiento.Count > 0 Then
                filw = dsDatagridControl.Columnas.Select("VisibleVerColumnasChecked = 1")
                lvij = Nothing
                lvit = Nothing
                Total = 0
                totalgrupo = ""
                lvsi = Nothing
                ContxGrupo = 0

                Dim lvg As ListViewGroup
                Dim i As Integer = 0

                For Each lvg In ListView2.Groups
                    'Se recorre el grupo creando un item para el total. Se realiza el conteo de 
                    'numero de items en cada grupo.  
                    ContxGrupo = lvg.Items.Count
                    If ContxGrupo > 0 Then
                        ' Walks the group from the last index down, so RemoveAt never shifts
                        ' an item that has not been checked yet. Items with a Nothing Tag are
                        ' total rows from an earlier run, and they are dropped so totals are
                        ' not stacked.
                        i = lvg.Items.Count - 1
                        For tocont = 0 To i
                            If lvg.Items(i).Tag Is Nothing Then
                                lvg.Items.RemoveAt(i)
                            End If
                            i = i - 1
                        Next
                        ContxGrupo = lvg.Items.Count
                        'Se crea el Item de Totales que se agrega a cada grupo y se crea una columna para cada registro. 
                        lvit = New System.Windows.Forms.ListViewItem("Total: " & ContxGrupo)
                        lvit.UseItemStyleForSubItems = False
                        ' numSizeFont is a Decimal, and Font needs a Single size.
                        lvit.Font = New Font("ARIAL", Convert.ToSingle(numSizeFont), FontStyle.Bold)
                        lvit.ForeColor = Color.Maroon
                        lvit.BackColor = Color.LightGray
                        lvit.Group = lvg
                        lvit.Tag = Nothing
                        'Se crea para cada Columna el subItem Total
                        For tocont = 1 To filw.Length - 1
                            lvsi = New ListViewItem.ListViewSubItem
                            lvsi.Name = filw(tocont).nombre
                            lvsi.Text = ""
                            lvsi.BackColor = Color.LightGray
                            lvsi.Tag = TorreVo.Controls.CCLBoolean.Null
                            lvit.SubItems.Add(lvsi)
                        Next
                        'Se agrega el Listviewitems de totales al Listview.  
                        lv.Items.Add(lvit)
                        'Se crea el item de totales del grupo con una subcolumna por cada columna
                        lvij = New ListViewItem("Total: " & lvg.Header)
                        lvij.UseItemStyleForSubItems = False
                        lvij.BackColor = ColorFondoTotal
                        lvij.Font = New Font("ARIAL", Convert.ToSingle(numSizeFont), FontStyle.Underline)
                        lvij.ForeColor = Color.White
                        lvij.Group = lvg
                        lvij.Tag = Nothing
                        'Se crea para cada Columna el subItem Total
                        For tocont = 1 To filw.Length - 1
                            lvsi = New ListViewItem.ListViewSubItem
                            ' The subitem Name is the column name, so the total for each
                            ' column can be found by name below.
                            lvsi.Name = filw(tocont).nombre
                            lvsi.Text = totalgrupo
                            lvsi.BackColor = ColorFondoTotal
                            lvsi.ForeColor = Color.White
                            lvsi.Tag = TorreVo.Controls.CCLBoolean.Null
                            lvij.SubItems.Add(lvsi)
                        Next

                        Dim op As Boolean = False
                        For Each fila As DatagridControlDataSet.columnasagrupamientoRow In dsDatagridControl.columnasagrupamiento
                            op = False
                            drs = dsDatagridControl.Columnas.Select("nombre = '" & fila.nombre & "'")
                            Total = 0
                            ' Setting Group on the two total items also puts them in this
                            ' group, so Count - 2 leaves them out. A text column therefore
                            ' shows the data row count: 4 data rows give a group count of 6
                            ' and a total of 4.
                            ContxGrupo = lvg.Items.Count - 2
                            For tocont = 0 To ContxGrupo
                                ' Total items carry a Nothing Tag, so only data items add to
                                ' the sum.
                                If Not lvg.Items(tocont).Tag Is Nothing Then
                                    ' A column is summed while every value parses as a number.
                                    ' The first non-numeric text switches it to a row count
                                    ' and stops the loop. For example, 5, 7 and 3 give 15, but
                                    ' 5, "x" and 3 give 3.
                                    If IsNumeric(lvg.Items(tocont).SubItems(ListView2.Columns(fila.nombre).Index).Text) Then
                                        Total += CType(lvg.Items(tocont).SubItems(ListView2.Columns(fila.nombre).Index).Text, Decimal)
                                    Else
                                        ContxGrupo = lvg.Items.Count - 2
                                        Total = ContxGrupo
                                        Exit For
                                    End If
                                End If
                            Next

                            op = True
                            'Agrego el texto del total por grupos cuando el no el control
                            If filw(0).nombre = fila.nombre Then
                                lvij.ForeColor = ColorLetraTotal
                                lvij.Text = Total
                            Else
                                lvsi = lvij.SubItems.Item(fila.nombre)
                                lvsi.Text = Total
                                lvsi.ForeColor = ColorLetraTotal
                                lvsi.Font = New Font("ARIAL", Convert.ToSingle(numSizeFont), FontStyle.Underline)
                            End If
                        Next
                        lv.Items.Add(lvij)

                    End If
                Next
                Application.DoEvents()
                Application.DoEvents()
                ListView2.BeginUpdate()
                Application.DoEvents()
                ' Sorting is turned off while the total items are added, then set back to
                ' Ascending below so the whole list is sorted again.
                ListView2.Sorting = SortOrder.None

                Dim lvitcop As ListViewItem = Nothing
                For Each lvcop As ListViewItem In lv.Items
                    ' A ListViewItem that already belongs to one ListView cannot be added to
                    ' another, so each total item is cloned before it goes into ListView2. The
                    ' "total" tooltip is the only thing that marks the copies.
                    lvitcop = lvcop.Clone
                    lvitcop.ToolTipText = "total"
                    ListView2.Items.Add(lvitcop)
                    lvitcop.Group = lvcop.Group
                Next

                Application.DoEvents()
                ListView1.UseWaitCursor = True
                Application.DoEvents()
                ListView2.Sorting = SortOrder.Ascending
                Application.DoEvents()
                ListView1.UseWaitCursor = False
                Application.DoEvents()
                ListView2.EndUpdate()
                ' From here ListView1 and ListView2 point to the same control.
                ListView1 = ListView2
                Application.DoEvents()
                ListView1.Refresh()
                Application.DoEvents()
                ListView1.Visible = False
                Application.DoEvents()
                ListView1.SetGroupState(ListViewGroupState.Collapsible)
                Application.DoEvents()
                ListView1.Visible = True
                Application.DoEvents()
                ListView1.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region " Metodos CLICK "

#Region " Menu 'Columnas' "
    'Esta funcion determina cuando el usuario selecciona todas las columnas. 
    'Si el usuario selecciona la opción de todas, se deselecciona la opción
    'Seleccionar columnas...  Si selecciona más opciones se deseleccionan la 
    'opción de Seleccionar todas y se deja la opción de Seleccionar columnas...  
    'seleccionado.  
    Private Sub SeleccionarColumnaAgrupamiento(ByVal sender As Object, ByVal e As System.EventArgs)
        boolSeleccionarTodos = True
        Dim strTool As String = CType(sender, ToolStripMenuItem).Name
        Dim boolChecked As Boolean = False
        Dim boolCheckedGroup As Boolean = False
        Try
            'Si se selecciona la opcion de Totalizar
            If strTool = strTotalizarGrupo Then
                Dim dlgTotales As New BRIVIVIADatagridControlSeleccionarColumnasTotalesDialog(CCLDatos, dtgControl)
                If dlgTotales.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    ' Old total items are removed before the groups are rebuilt with the newly
                    ' chosen totals.
                    DeleteItemsListViewTotales()
                    InitializeGroupsListView()
                End If
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            'Procedimiento para seleccionar y deseleccionar columnas del agrupamiento
            'El boolean configura si se va a agrupar o no por una columna
            'y por medio del groupcolumn se pasa un index para agrupar por esta columna

            If CType(btnAgrupamiento.DropDownItems(strTool), ToolStripMenuItem).Checked Then
                boolChecked = False
            Else
                boolChecked = True
            End If
            ' Every item is unchecked and every Agrupacion flag is cleared first, so at most
            ' one column is grouped at a time.
            For i As Integer = 0 To btnAgrupamiento.DropDownItems.Count - 1
                CType(btnAgrupamiento.DropDownItems(i), ToolStripMenuItem).Checked = False
                drs = dsDatagridControl.Columnas.Select("nombre = '" & btnAgrupamiento.DropDownItems(i).Name & "'")
                If drs.Length > 0 Then
                    drs(0)!Agrupacion = False
                End If
            Next
            'Se selecciona la columna a partir de la seleccion de la opcion del menu, en cuales caso los permisos
            'iniciales para ese grupo son visualizar, programar y cambiar fecha.  La seleccion anterior permite que
            'en caso de que el usuario quiera cambiar de agrupamiento, se debberan estar marcadas las columnas en el listview
            If btnAgrupamiento.DropDownItems(strTool) Is Nothing = False Then
                CType(btnAgrupamiento.DropDownItems(strTool), ToolStripMenuItem).Checked = boolChecked
            End If
            ' "(Ninguno)" matches no column row. boolCheckedGroup then stays False and the
            ' list is shown without groups.
            For Each col As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                col.Agrupacion = False
                If col.nombre = strTool Then
                    col.Agrupacion = True
                    boolCheckedGroup = True
                End If
            Next

            If boolCheckedGroup Then
                ' groupColumn is the index of this column in ListView2, found by its name.
                groupColumn = ListView2.Columns.Item(strTool).Index
                SetGroups(groupColumn)
                BRIVIVIADefaultCursorListView()
            Else
                BRIVIVIADefaultCursor()
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    'Esta funcion determina cuando el usuario selecciona todas las columnas.  
    'Para poder generar los totales gerenales se deben marcar al menos una 
    'columna para que tenga acciones sobre columnas, en caso de marcar los 
    'totales generales sin agrupacion no se generaria ningun grupo, no es 
    'posible totalizar todo y las columnas que se desmarquen deben tener su
    'valor nulo.  
    Private Function ColumnasTotalizadas() As Boolean
        Try
            ' Using the column name as the filter expression selects the rows whose Boolean
            ' Totalizar column is true.
            If CCLDatos.Columnas.Select(strTotalizarGrupo).Length > 0 Then
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return False
    End Function
    'Esta funcion determina cuando el usuario selecciona todas las columnas.  
    'Se debe evaluar cuando se deseleccione el uso del agrupamiento por totales,
    'cuales columnas deben ser eliminadas o deben quedar vacias, actualmente cuando
    'no marcar ninguna columna no se eliminan y para esto se debe validar la columna
    'totalizar cuando es cero la tabla de filtros queda sin registros y el grupo 
    'de columnas en este caso debe ser 1 siempre.  El booleano FrmFindTotales se
    'implementa para cuando existe otra columna que no es fija se deba dejar una
    'fila adicional para agregar datos las cuales se deberan eliminar en caso de 
    'no estar agrupado y no existir columnas para totalizar.  
    'Se aumenta las claves de control definidas en el datagrid

    Private Sub InitTotales(ByVal FrmFindTotales As Boolean)
        Try
            ' Read before the Totalizar flags are cleared below, so this tells whether a
            ' totals row from an earlier call is still at the end of Datos.
            boolTotalizado = ColumnasTotalizadas()
            'Comienza la agrupacion 
            If CCLDatos.Datos.Rows.Count > 0 Then
                If CCLDatos.columnastotales.Count > 0 Then
                    For i As Integer = 0 To CCLDatos.Columnas.Rows.Count - 1
                        CCLDatos.Columnas.Rows(i)(strTotalizarGrupo) = False
                    Next
                    For i As Integer = 0 To Me.CCLDataGridView.ColumnasBRIVIVIA.Count - 1
                        Me.CCLDataGridView(Me.CCLDataGridView(i).Name).ColumnaTotalizar = False
                    Next

                    ' A new totals row is added unless one already exists and the call comes
                    ' from the totals dialog. In that case the existing last row is reused.
                    If boolTotalizado = False Or FrmFindTotales = False Then
                        ' Se agrega una fila para ingresar los totales
                        CCLDatos.Datos.Rows.Add()
                    End If

                    ' se establece las celdas como read only
                    For Each col As DataColumn In CCLDatos.Datos.Columns
                        Try
                            ' Clears the totals row cell by cell. A column that refuses DBNull
                            ' keeps its old value, and the loop goes on to the next column.
                            CCLDatos.Datos.Rows(CCLDatos.Datos.Rows.Count - 1).Item(col) = DBNull.Value
                        Catch ex As Exception
                        End Try
                    Next

                    'Esta parte de la funcion calcula los totales de las columnas
                    'permitiendo los grupos por letra, texto y fecha
                    Dim fila As DataRow
                    For j As Integer = 0 To CCLDatos.columnastotales.Count - 1
                        ' Only Decimal, Integer and Long columns are summed. Other types
                        ' except DateTime are counted, and DateTime columns are left as DBNull
                        ' in the totals row.
                        If CCLDatos.Datos.Columns.Item(CCLDatos.columnastotales(j).nombre).DataType = GetType(Decimal) Or _
                           CCLDatos.Datos.Columns.Item(CCLDatos.columnastotales(j).nombre).DataType = GetType(Integer) Or _
                           CCLDatos.Datos.Columns.Item(CCLDatos.columnastotales(j).nombre).DataType = GetType(Long) Then

                            'Se calculan las sumas para los varchar y numericos
                            drs = CCLDatos.Columnas.Select("nombre = '" & CCLDatos.columnastotales(j).nombre & "'")
                            If drs.Length > 0 Then
                                drs(0)(strTotalizarGrupo) = True
                            End If

                            If boolTotalizado Then
                                ' The total cell starts at 0 because it was just set to
                                ' DBNull. The loop stops at Count - 2 so the totals row is not
                                ' added into itself. For example, 10, 20 and 30 give 60.
                                CCLDatos.Datos.Rows(CCLDatos.Datos.Rows.Count - 1).Item(CCLDatos.columnastotales(j).nombre) = 0
                                For i As Integer = 0 To CCLDatos.Datos.Rows.Count - 2
                                    fila = CCLDatos.Datos.Rows(CCLDatos.Datos.Rows.Count - 1)
                                    If Not IsDBNull(CCLDatos.Datos.Rows(i).Item(CCLDatos.columnastotales(j).nombre)) Then fila(CCLDatos.columnastotales(j).nombre) += CCLDatos.Datos.Rows(i).Item(CCLDatos.columnastotales(j).nombre)
                                Next
                            Else
                                ' Compute's sum skips the DBNull already in the new totals
                                ' row, so the row does not count itself.
                                CCLDatos.Datos.Rows(CCLDatos.Datos.Count - 1).Item(CCLDatos.columnastotales(j).nombre) = CCLDatos.Datos.Compute("sum(" & CCLDatos.columnastotales(j).nombre & ")", "") 'sumatorio
                            End If

                        ElseIf CCLDatos.Datos.Columns(CCLDatos.columnastotales(j).nombre).DataType <> GetType(DateTime) Then

                            Dim variacionitem As Integer = 1
                            'Se calculan las cuentas para los datos que no son numericos ni de fecha
                            drs = CCLDatos.Columnas.Select("nombre = '" & CCLDatos.columnastotales(j).nombre & "'")
                            If drs.Length > 0 Then
                                drs(0)(strTotalizarGrupo) = True
                                ' Once the column is flagged, the last row is the totals row
                                ' and is left out of the count. With 1, the last row is still
                                ' included, but it was just cleared to DBNull and adds
                                ' nothing.
                                variacionitem = 2
                            End If
                            Dim total As Integer = 0
                            For i As Integer = 0 To CCLDatos.Datos.Rows.Count - variacionitem
                                If CCLDatos.Datos.Rows(i).IsNull(CCLDatos.columnastotales(j).nombre) = False Then
                                    ' Null values, empty strings and whitespace-only strings
                                    ' are not counted. For example, "a", "" and "  " count as
                                    ' 1.
                                    If Not String.IsNullOrEmpty(CCLDatos.Datos.Rows(i).Item(CCLDatos.columnastotales(j).nombre).ToString.Trim) Then
                                        total += 1
                                    End If
                                End If
                            Next
                            If CCLDatos.Datos.Rows.Count > 0 Then
                                CCLDatos.Datos.Rows(CCLDatos.Datos.Rows.Count - 1).Item(CCLDatos.columnastotales(j).nombre) = total 'cuenta
                            End If
                        End If
                    Next
                Else
                    ' No total columns were chosen. If any column still carries the Totalizar
                    ' flag, the totals row exists and is removed once, which is why the loop
                    ' exits after the first match.
                    Dim flag As Boolean = False
                    For i As Integer = 0 To CCLDatos.Datos.Columns.Count - 1
                        drs = CCLDatos.Columnas.Select("nombre = '" & CCLDatos.Datos.Columns(i).ColumnName & "'")
                        If drs.Length > 0 Then
                            If CBool(drs(0)(strTotalizarGrupo)) = True Then
                                CCLDatos.Datos.Rows.RemoveAt(CCLDatos.Datos.Rows.Count - 1)
                                flag = True
                                Exit For
                            End If
                        End If
                    Next

                    If flag Then
                        drs = CCLDatos.Columnas.Select(strTotalizarGrupo)
                        For Each fila As DataRow In drs
                            ' strCmbDisplayMember holds the column's name, which is used as
                            ' the grid column key.
                            Me.CCLDataGridView.Columns(fila(strCmbDisplayMember).ToString.Trim).DefaultCellStyle.Format = ""
                            Me.CCLDataGridView.Columns(fila(strCmbDisplayMember).ToString.Trim).DefaultCellStyle.Alignment = DataGridViewContentAlignment.NotSet
                        Next
                        For i As Integer = 0 To CCLDatos.Columnas.Rows.Count - 1
                            CCLDatos.Columnas.Rows(i)(strTotalizarGrupo) = False
                        Next
                        For i As Integer = 0 To Me.CCLDataGridView.ColumnasBRIVIVIA.Count - 1
                            Me.CCLDataGridView(Me.CCLDataGridView(i).Name).ColumnaTotalizar = False
                        Next
                    End If


                End If
            End If
            drs = CCLDatos.Columnas.Select(strTotalizarGrupo)
            If drs.Length > 0 Then
                ' Assumes the last grid row is the totals row. It is made bold and read-only
                ' whenever any column is flagged for totals.
                Me.CCLDataGridView.Rows(Me.CCLDataGridView.RowCount - 1).DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
                Me.CCLDataGridView.Rows(Me.CCLDataGridView.RowCount - 1).ReadOnly = True
                For Each fila As DataRow In CCLDatos.columnastotales
                    ' N2 applies to every total column, so counts are also shown with two
                    ' decimals.
                    Me.CCLDataGridView.Columns(fila(strCmbDisplayMember).ToString.Trim).DefaultCellStyle.Format = "N2"
                    Me.CCLDataGridView.Columns(fila(strCmbDisplayMember).ToString.Trim).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next
                For Each dgvco As DataGridViewColumn In Me.CCLDataGridView.Columns
                    Me.CCLDataGridView.Rows(Me.CCLDataGridView.RowCount - 1).Cells(dgvco.Name).ReadOnly = True
                Next
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Esta funcion administra la seleccion de columnas visibles desde el menu
    'de columnas.  Si se selecciona la opcion de Totalizar se abre el dialogo
    'de totales generales y se recalculan los totales del datagrid.  
    Private Sub SeleccionarColumnas(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Starts True and is set to False only when a checked column is unchecked. That also
        ' unchecks "Seleccionar_Todas" below.
        boolSeleccionarTodos = True
        Dim strTool As String = CType(sender, ToolStripMenuItem).Name
        Try
            'Si se selecciona la opcion de Totalizar
            If strTool = strTotalizarGrupo Then
                Dim dlgTotales As New BRIVIVIADatagridControlSeleccionarColumnasGeneralTotalesDialog(CCLDatos, dtgControl)
                If dlgTotales.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    InitTotales(True)
                End If
                Exit Sub
            End If

            If CType(btnColumnas.DropDownItems(strTool), ToolStripMenuItem).Checked Then
                boolSeleccionarTodos = False
                VerColumnasChecked(strTool, False)
            ElseIf strTool = strSeleccionarColPer Then
                SeleccionarColumnasPersonalizadas()
            Else
                VerColumnasChecked(strTool, True)
            End If

            If strTool <> strSeleccionarColPer Then
                If strTool = strSeleccionarColALL Then
                    SeleccionarTodasLasColumnas(boolSeleccionarTodos)
                Else
                    ' Re-syncs the check state with the grid column's actual visibility.
                    VerColumnasChecked(strTool, dtgControl.Columns(strTool).Visible)
                End If
                If Not boolSeleccionarTodos Then
                    CType(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = boolSeleccionarTodos
                End If
            End If

            InitializeListView(False)
            'Si los datos estan agrupados se vuelve a agrupar por la columna seleccionada
            If DatosAgrupados() Then
                ' Uses the Boolean Agrupacion column as the filter, so this finds the column
                ' currently set for grouping.
                drs = dsDatagridControl.Columnas.Select("Agrupacion")
                If drs.Length > 0 Then
                    ' The group column index is looked up by name again, because
                    ' InitializeListView can change column positions when columns are shown or
                    ' hidden.
                    groupColumn = ListView2.Columns(drs(0)(strCmbDisplayMember).ToString.Trim).Index
                    SetGroups(groupColumn)
                    BRIVIVIADefaultCursorListView()
                Else
                    BRIVIVIADefaultCursor()
                End If
            Else
                BRIVIVIADefaultCursor()
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region
#End Region


#End Region


End Class
