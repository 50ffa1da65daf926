' Manages the grid's column definitions and loads data into shapes that match them.
' AgregarColumnas records each column as a row in dsDatagridControl.Columnas and adds a typed
' column to Datos. Combo-box lookup pairs go into the DetalleColumnas tables. Lists and DataTables
' are reshaped to the registered columns, applying value replacement, homologated check-box values
' and null defaults. In automatic mode the loaders register columns before converting, because the
' conversion builds its schema from the registered columns. Column visibility is kept consistent
' across the btnColumnas menu, the grid columns, the Prefix of each Datos column and the Columnas
' rows. The dtgControl.Cargando flag is raised while data loads, and VerColumnasChecked reads it.
Imports System.Reflection
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports TorreVo.Controls

Partial Public Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Syncs one column's visibility across the btnColumnas menu item with that name, the grid
    ''' column and the Datos column, then records the choice in the matching Columnas row. The grid
    ''' column takes its Visible value from the menu item's Checked state, not from the argument.
    ''' The Datos column's Prefix stores that visibility as the text "True" or "False", as
    ''' AgregarColumnas does when it creates the column.
    ''' </summary>
    Private Sub VerColumnasChecked(ByVal NombreColumna As String, ByVal Checked As Boolean)
        Try
            If btnColumnas.DropDownItems(NombreColumna) IsNot Nothing Then
                DirectCast(btnColumnas.DropDownItems(NombreColumna), System.Windows.Forms.ToolStripMenuItem).Checked = Checked
            End If
            If dtgControl.Columns(NombreColumna) IsNot Nothing Then
                dtgControl.Columns(NombreColumna).Visible = DirectCast(btnColumnas.DropDownItems(NombreColumna), System.Windows.Forms.ToolStripMenuItem).Checked
                dsDatagridControl.Datos.Columns(NombreColumna).Prefix = dtgControl.Columns(NombreColumna).Visible.ToString
            End If

            ' Columnas is searched by nombre and only the first match is updated; AgregarColumnas
            ' keeps names unique.
            drs = dsDatagridControl.Columnas.Select("nombre = '" + NombreColumna + "'")
            If drs.Length > 0 Then
                drs(0).Item("VisibleVerColumnasChecked") = Checked
                ' While the grid is loading, the Checked flag is stored but the grouping flag is
                ' left as it is.
                If dtgControl.Cargando Then Exit Sub
                ' Hiding a column outside a load also clears its Agrupacion flag; showing a column
                ' never sets that flag.
                If Not Checked Then drs(0).Item("Agrupacion") = Checked
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Applies one checked state to every menu item whose Tag is TipoColumna.Generica, using the
    ''' item's Name as the column name; items with any other Tag are left untouched.
    ''' </summary>
    Private Sub SeleccionarTodasLasColumnas(ByVal boolSeleccionarTodos As Boolean)
        Dim strNombreColumna As String
        Try
            strNombreColumna = String.Empty
            For i As Integer = 0 To btnColumnas.DropDownItems.Count - 1
                strNombreColumna = btnColumnas.DropDownItems(i).Name
                If btnColumnas.DropDownItems(i).Tag = TipoColumna.Generica Then VerColumnasChecked(strNombreColumna, boolSeleccionarTodos)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SeleccionarColumnasPersonalizadas()
        Dim ofrmSeleccionarColumnasDialog As BRIVIVIADatagridControlSeleccionarColumnasDialog
        Try
            ' The dialog receives the data set and the grid. On OK, its two tables hold the column
            ' names the user left available and the names the user selected.
            ofrmSeleccionarColumnasDialog = New BRIVIVIADatagridControlSeleccionarColumnasDialog(dsDatagridControl, dtgControl)
            If ofrmSeleccionarColumnasDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                boolSeleccionarTodos = True

                ' Available columns are hidden before selected ones are shown, so a name present
                ' in both tables ends up visible.
                For Each row As DatagridControlDataSet.columnas_visibles_disponiblesRow In dsDatagridControl.columnas_visibles_disponibles
                    VerColumnasChecked(row.nombre, False)
                Next

                For Each row As DatagridControlDataSet.columnas_visibles_seleccionadasRow In dsDatagridControl.columnas_visibles_seleccionadas
                    VerColumnasChecked(row.nombre, True)
                Next

                ' The select-all item ends checked only when at least one column was selected and
                ' none remain available. For example, 4 selected and 0 available gives True, while
                ' 4 selected and 1 available, or 0 selected, gives False.
                If dsDatagridControl.columnas_visibles_seleccionadas.Count = 0 Or (dsDatagridControl.columnas_visibles_seleccionadas.Count > 0 And dsDatagridControl.columnas_visibles_disponibles.Count > 0) Then boolSeleccionarTodos = False
                DirectCast(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = boolSeleccionarTodos

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Starts loading from a generic list. The estimated total row count is stored and published
    ''' through EstimatedRowCount, the list is kept in _List, and StartWorkerList is called.
    ''' </summary>
    Public Sub DataSource(Of T)(ByVal list As List(Of T), ByVal CantidadTotalFilas As Long)
        Try
            Me.Cursor = Cursors.WaitCursor
            ToolStrip1.Enabled = False
            BRIVIVIAWaitCursor()
            dtgControl.Cargando = True
            _CantidadTotalFilasEstimadas = CantidadTotalFilas
            EstimatedRowCount = _CantidadTotalFilasEstimadas
            _List = list
            StartWorkerList()
        Catch ex As Exception
            Throw ex
        Finally
            ' Finally runs as soon as StartWorkerList returns and resets Cargando and the cursor;
            ' ToolStrip1, disabled above, is not re-enabled in this method.
            dtgControl.Cargando = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub InitColumnasVisibleVerColumnas()
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the list overload, but hands the table straight to
    ''' StartWorkerDataTable instead of storing it in a field.
    ''' </summary>
    Public Sub DataSource(ByVal DataTable As DataTable, ByVal CantidadTotalFilas As Long)
        Try
            Me.Cursor = Cursors.WaitCursor
            ToolStrip1.Enabled = False
            BRIVIVIAWaitCursor()
            dtgControl.Cargando = True
            _CantidadTotalFilasEstimadas = CantidadTotalFilas
            EstimatedRowCount = _CantidadTotalFilasEstimadas
            StartWorkerDataTable(DataTable)
        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when Datos is empty; otherwise moves the binding source to the first row.
    ''' </summary>
    Private Sub PosicionarFila()
        Try
            If dsDatagridControl.Datos.Count > 0 Then
                ' The mode is saved, switched to CellSelect and restored at once, so the grid
                ' keeps its original mode and only the effect of a SelectionMode change on the
                ' current selection remains.
                Dim MultiSelect As System.Windows.Forms.DataGridViewSelectionMode = dtgControl.SelectionMode
                dtgControl.SelectionMode = Windows.Forms.DataGridViewSelectionMode.CellSelect
                dtgControl.SelectionMode = MultiSelect
                bsDatagridControl.Position = 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Registers a column in both the Columnas metadata table and the Datos table. If the name is
    ''' already in Columnas the whole call does nothing, so repeated registration, as in the
    ''' automatic loaders, is harmless. The type defaults to String and the title defaults to the
    ''' name.
    ''' </summary>
    Public Sub AgregarColumnas(ByVal nombre As String, ByVal titulo As String, Optional ByVal EditarConDobleClic As Boolean = True, Optional ByVal tipodato As Type = Nothing, Optional ByVal tipocontrol As TipoCampoDataGridView = TipoCampoDataGridView.TextBox, Optional ByVal sololectura As Boolean = False, Optional ByVal visible As Boolean = True, Optional ByVal permitenulos As Boolean = True, Optional ByVal TipoOrden As TipoOrden = TipoOrden.PorDefecto, Optional ByVal PermiteModificarEnEdicion As Boolean = True, Optional ByVal AnchoColumnaAutomatico As Boolean = True, Optional ByVal AnchoColumnaManual As Integer = 100, Optional ByVal TipoLetrta As TipoDeLetra = TipoDeLetra.Normal, Optional ByVal MaxLength As Integer = 0, Optional ByVal ValorDeSecuencia As Boolean = False, Optional ByVal CheckBoxConValoresHomologados As Boolean = False, Optional ByVal CheckBoxValorHomologadoVerdadero As String = "A", Optional ByVal CheckBoxValorHomologadoFalso As String = "I", Optional ByVal Formato As String = "", Optional ByVal FechaDelSistema As Boolean = False, Optional ByVal VisibleVerColumnas As CCLBoolean = CCLBoolean.Null, Optional ByVal ReemplazarValores As String = "", Optional ByVal AutoIncrementValue As Boolean = False, Optional ByVal Totalizar As Boolean = False, Optional ByVal Tag As Object = Nothing)
        Try
            If tipodato Is Nothing Then tipodato = GetType(String)
            If dsDatagridControl.Columnas.Select("nombre = '" + nombre + "'").Length = 0 Then
                If String.IsNullOrEmpty(titulo) Then titulo = nombre

                ' When menu visibility is not given it follows visible; for example, visible False
                ' gives CCLBoolean.Falso. The result fills two fields of the new Columnas row.
                If VisibleVerColumnas = CCLBoolean.Null Then
                    If visible Then
                        VisibleVerColumnas = CCLBoolean.Verdadero
                    Else
                        VisibleVerColumnas = CCLBoolean.Falso
                    End If
                End If

                ' The Totalizar column tells InitTotales that its totals row is in Datos, so a new column starts without it.
                dsDatagridControl.Columnas.AddColumnasRow(nombre, titulo, tipodato.FullName, tipocontrol, sololectura, visible, permitenulos, TipoLetrta, MaxLength, ValorDeSecuencia, CheckBoxConValoresHomologados, CheckBoxValorHomologadoVerdadero, CheckBoxValorHomologadoFalso, TipoOrden, PermiteModificarEnEdicion, AnchoColumnaAutomatico, AnchoColumnaManual, EditarConDobleClic, Formato, FechaDelSistema, VisibleVerColumnas, VisibleVerColumnas, False, ReemplazarValores, AutoIncrementValue, False, Tag)
                dsDatagridControl.Datos.Columns.Add(nombre, tipodato)
                dsDatagridControl.Datos.Columns(nombre).AllowDBNull = permitenulos
                dsDatagridControl.Datos.Columns(nombre).Caption = titulo
                dsDatagridControl.Datos.Columns(nombre).Prefix = visible.ToString
                ' A text column with MaxLength 0 gets -1, which a DataColumn treats as no limit,
                ' while 50 stays 50. Other types keep the DataColumn default.
                If CCLUtilidades.TipoDeDato(tipodato) = CCLUtilidades.TipoDato.Texto Then
                    If MaxLength = 0 Then
                        dsDatagridControl.Datos.Columns(nombre).MaxLength = -1
                    Else
                        dsDatagridControl.Datos.Columns(nombre).MaxLength = MaxLength
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds one DetalleColumnas row per list element, pairing the value of the property named
    ''' ValueMember with the text of the property named DisplayMember. Properties of T are read
    ''' through TypeDescriptor.
    ''' </summary>
    Public Sub AgregarDetalleColumnasTipoComboBox(Of T)(ByVal list As IList(Of T), ByVal NombreColumna As String, ByVal ValueMember As Object, ByVal DisplayMember As String)
        Dim Tipo As Type
        Dim Propiedades As PropertyDescriptorCollection
        Dim Contador As Integer
        Dim fieldValueMember As Object
        Dim fieldDisplayMember As String
        Try
            Contador = 0
            Tipo = GetType(T)
            Propiedades = TypeDescriptor.GetProperties(Tipo)
            fieldValueMember = Nothing
            fieldDisplayMember = String.Empty

            For Each Elemento As T In list
                ' Both fields are reset for each element, so values never carry over from one
                ' element to the next.
                fieldValueMember = Nothing
                fieldDisplayMember = ""
                For Each prop As PropertyDescriptor In Propiedades
                    If prop.Name = ValueMember Then
                        fieldValueMember = prop.GetValue(Elemento)
                    End If
                    If prop.Name = DisplayMember Then
                        fieldDisplayMember = prop.GetValue(Elemento)
                    End If
                    ' A row is added as soon as both values are found and the display text is not
                    ' empty, and Exit For then stops the property scan. Each element therefore
                    ' yields at most one row, and an element with a Nothing value or empty text
                    ' yields none.
                    If Not (fieldValueMember Is Nothing) And Not String.IsNullOrEmpty(fieldDisplayMember) Then
                        dsDatagridControl.DetalleColumnas.AddDetalleColumnasRow(NombreColumna, fieldValueMember, fieldDisplayMember)
                        Exit For
                    End If
                Next
            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Works like the overload above but adds DetalleColumnas_Detalle rows that carry a second key.
    ''' The property named ValueMemberColumn fills the second argument of the new row, the one named
    ''' ValueMember fills the third, and the display text comes last.
    ''' </summary>
    Public Sub AgregarDetalleColumnasTipoComboBox_Detalle(Of T)(ByVal list As IList(Of T), ByVal NombreColumna As String, ByVal ValueMemberColumn As String, ByVal ValueMember As Object, ByVal DisplayMember As String)
        Dim Tipo As Type
        Dim Propiedades As PropertyDescriptorCollection
        Dim Contador As Integer
        Dim fieldValueMemberColumn As Object
        Dim fieldValueMember As Object
        Dim fieldDisplayMember As String
        Try
            Contador = 0
            Tipo = GetType(T)
            Propiedades = TypeDescriptor.GetProperties(Tipo)
            fieldValueMemberColumn = Nothing
            fieldValueMember = Nothing
            fieldDisplayMember = String.Empty

            For Each Elemento As T In list
                fieldValueMemberColumn = Nothing
                fieldValueMember = Nothing
                fieldDisplayMember = ""
                For Each prop As PropertyDescriptor In Propiedades
                    If prop.Name = ValueMember Then
                        fieldValueMemberColumn = prop.GetValue(Elemento)
                    End If
                    If prop.Name = ValueMemberColumn Then
                        fieldValueMember = prop.GetValue(Elemento)
                    End If
                    If prop.Name = DisplayMember Then
                        fieldDisplayMember = prop.GetValue(Elemento)
                    End If
                    ' All three values must be present before the row is added; the scan then
                    ' stops, so each element gives at most one row.
                    If Not (fieldValueMemberColumn Is Nothing) And Not (fieldValueMember Is Nothing) And Not String.IsNullOrEmpty(fieldDisplayMember) Then
                        dsDatagridControl.DetalleColumnas_Detalle.AddDetalleColumnas_DetalleRow(NombreColumna, fieldValueMember, fieldValueMemberColumn, fieldDisplayMember)
                        Exit For
                    End If
                Next
            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Adds a single lookup pair directly and stores the value as its CStr text.
    ''' </summary>
    Public Sub AgregarDetalleColumnasTipoComboBox(ByVal NombreColumna As String, ByVal ValueMember As Object, ByVal DisplayMember As String)
        Try
            dsDatagridControl.DetalleColumnas.AddDetalleColumnasRow(NombreColumna, CStr(ValueMember), DisplayMember)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub AgregarDatos(ByVal ParamArray Valores As Object())
        Try
            ' The values are matched by position to the columns of Datos, in their order.
            dsDatagridControl.Datos.Rows.Add(Valores)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Converts a list into a new DataTable in one of two modes. With registered columns, the
    ''' schema is exactly the Columnas rows, typed from their stored tipodato names, and only
    ''' properties of T with those names are read. With no registered columns, every public property
    ''' of T becomes a column.
    ''' </summary>
    Public Function ToDataTable(Of T)(ByVal List As List(Of T)) As DataTable
        Dim TablaResultado As New DataTable
        Dim Tipo As Type = GetType(T)
        Dim Miembros() As MemberInfo = Tipo.GetMembers

        For Each Columna As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
            TablaResultado.Columns.Add(Columna.nombre, Type.GetType(Columna.tipodato))
        Next

        If dsDatagridControl.Columnas.Count = 0 Then
            For Each Miembro As MemberInfo In Miembros
                If Miembro.MemberType = MemberTypes.Property Then
                    'Omitiendo Browseable(false)
                    Dim IsBrowsable As Boolean = False
                    ' A property marked Browsable(False) sets the flag and is skipped. Properties
                    ' without the attribute, or with Browsable(True), become columns.
                    Dim MyAttributes As Object() = Miembro.GetCustomAttributes(GetType(BrowsableAttribute), False)
                    If MyAttributes.Length > 0 Then
                        If Not CType(MyAttributes(0), BrowsableAttribute).Browsable Then
                            IsBrowsable = True
                        End If
                    End If
                    If Not IsBrowsable Then
                        Dim ColumnaDeData As DataColumn = Nothing
                        Try
                            ' A property whose type name contains Nullable gets its column type
                            ' from CCLUtilidades.GetTypeFiled. If building the column fails, a
                            ' String column is used instead.
                            If CType(Miembro, PropertyInfo).PropertyType.Name.Contains("Nullable") Then
                                ColumnaDeData = New DataColumn(Miembro.Name, CCLUtilidades.GetTypeFiled(CType(Miembro, PropertyInfo).PropertyType))
                            Else
                                ColumnaDeData = New DataColumn(Miembro.Name, CType(Miembro, PropertyInfo).PropertyType)
                            End If
                        Catch ex As Exception
                            ColumnaDeData = New DataColumn(Miembro.Name, GetType(String))
                        End Try

                        TablaResultado.Columns.Add(ColumnaDeData)
                    End If
                End If
            Next
        End If

        Dim TipoDeDato As CCLUtilidades.TipoDato = 0

        For Each Fila As T In List
            Dim FilaNueva As DataRow = TablaResultado.NewRow
            ' With no registered columns, each column built from the properties above takes its value.
            If dsDatagridControl.Columnas.Count = 0 Then
                For Each ColumnaDeData As DataColumn In TablaResultado.Columns
                    ' A property value of Nothing is stored as DBNull.
                    FilaNueva(ColumnaDeData) = If(Tipo.GetProperty(ColumnaDeData.ColumnName).GetValue(Fila, Nothing), DBNull.Value)
                Next
            End If
            For Each Columna As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                ' A registered column that has no member of that name on T is left null and skips
                ' the conversion and defaults below.
                Dim ColumnaMiembro() As MemberInfo = Tipo.GetMember(Columna.nombre)
                If ColumnaMiembro.Length > 0 Then
                    If Not CType(ColumnaMiembro(0), PropertyInfo).GetValue(Fila, Nothing) Is Nothing Then
                        If String.IsNullOrEmpty(Columna.ReemplazarValores) Then
                            FilaNueva(Columna.nombre) = CType(ColumnaMiembro(0), PropertyInfo).GetValue(Fila, Nothing)
                        Else
                            ' ReemplazarValores holds pairs separated by semicolons, each written
                            ' as from,to. The comparison ignores case and the stored result is
                            ' upper case. For "A,Activo;I,Inactivo", a value of "a" matches the
                            ' first pair and becomes "ACTIVO". A value that matches no pair leaves
                            ' the cell null, so the defaults below apply to it.
                            Dim Valores() As String = Columna.ReemplazarValores.Split(";")
                            For i As Integer = 0 To Valores.Length - 1
                                Dim Val() As String = Valores(i).Split(",")
                                If DirectCast(ColumnaMiembro(0), PropertyInfo).GetValue(Fila, Nothing).ToString.ToUpper = Val(0).ToString.ToUpper Then
                                    FilaNueva(Columna.nombre) = DirectCast(ColumnaMiembro(0), PropertyInfo).GetValue(Fila, Nothing).ToString.ToUpper.Replace(Val(0).ToString.ToUpper, Val(1).ToString.ToUpper)
                                End If
                            Next
                        End If
                    End If

                    TipoDeDato = CCLUtilidades.TipoDeDato(Type.GetType(Columna.tipodato))
                    ' For homologated check boxes the cell text is compared with the trimmed true
                    ' value. With the default "A", the text "A" becomes True and anything else,
                    ' including a null cell, becomes False.
                    If Columna.checkboxvalorhomologado Then
                        If Convert.ToString(FilaNueva(Columna.nombre)) = Columna.CheckBoxValorHomologadoVerdadero.ToString.Trim Then
                            FilaNueva(Columna.nombre) = True
                        Else
                            FilaNueva(Columna.nombre) = False
                        End If
                    Else
                        ' Null cells get defaults: 0 for numbers, "" for text and False for
                        ' booleans. Dates stay null.
                        If FilaNueva.IsNull(Columna.nombre) Then
                            Select Case CCLUtilidades.TipoDeDato(Type.GetType(Columna.tipodato))
                                Case CCLUtilidades.TipoDato.Numerico : FilaNueva(Columna.nombre) = 0
                                Case CCLUtilidades.TipoDato.Texto : FilaNueva(Columna.nombre) = ""
                                Case CCLUtilidades.TipoDato.FalsoVerdadero : FilaNueva(Columna.nombre) = False
                            End Select
                        End If
                    End If
                End If

            Next
            TablaResultado.Rows.Add(FilaNueva)
        Next
        Return TablaResultado
    End Function

    ''' <summary>
    ''' Builds dtList from the list. Registering columns automatically comes first, because
    ''' ToDataTable uses only the registered columns when there are any.
    ''' </summary>
    Public Sub LoadDatosList(Of T)(ByVal list As List(Of T))
        Try
            dtgControl.Cargando = True

            Dim dsDatagridControlAuxiliar As DatagridControlDataSet.DatosDataTable
            Dim tp As Type
            Dim prps As PropertyDescriptorCollection
            Dim prp As PropertyDescriptor

            tp = GetType(T)
            prps = TypeDescriptor.GetProperties(tp)

            'Adicionamos las columnas
            If _TipoAdicionColumnas = TipoAdicionColumnas.Automatico Then
                ' Only properties classified as boolean, date, numeric or text are registered.
                ' Each becomes a visible TextBox column that uses the control's double-click
                ' setting.
                For Each prp In prps
                    If CCLUtilidades.TipoDeDato(prp.PropertyType) = CCLUtilidades.TipoDato.FalsoVerdadero Or CCLUtilidades.TipoDeDato(prp.PropertyType) = CCLUtilidades.TipoDato.Fecha _
                    Or CCLUtilidades.TipoDeDato(prp.PropertyType) = CCLUtilidades.TipoDato.Numerico Or CCLUtilidades.TipoDeDato(prp.PropertyType) = CCLUtilidades.TipoDato.Texto Then _
                    AgregarColumnas(prp.Name, prp.Name, _EditarConDobleClic, CCLUtilidades.GetTypeFiled(prp.PropertyType), TipoCampoDataGridView.TextBox, False, True, True, TipoOrden.PorDefecto, True, True)
                Next
            End If

            dsDatagridControlAuxiliar = New DatagridControlDataSet.DatosDataTable
            dsDatagridControlAuxiliar.Merge(dsDatagridControl.Datos, True, MissingSchemaAction.Add)

            ' dtList is built after registration so that ToDataTable sees the new columns.
            ' AcceptChanges then marks every loaded row Unchanged, so row states record only later
            ' edits.
            dtList = ToDataTable(list)
            dtList.AcceptChanges()

        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads a DataTable by copying it into a new table shaped by the registered columns and
    ''' storing that table in _DataTable. It then applies the same value replacement, check-box
    ''' conversion and null defaults as ToDataTable.
    ''' </summary>
    Public Sub LoadDatos(ByVal DataTable As DataTable)
        Try
            Dim TipoDeDato As CCLUtilidades.TipoDato

            For C As Integer = 0 To DataTable.Columns.Count - 1
                ' Spaces are replaced with underscores before the columns are added and the rows
                ' imported, so both use the new names.
                DataTable.Columns(C).ColumnName = DataTable.Columns(C).ColumnName.ToString.Replace(" ", "_")
            Next

            If _TipoAdicionColumnas = TipoAdicionColumnas.Automatico Then
                'Adicionamos las columnas
                For Each Col As DataColumn In DataTable.Columns
                    ' In automatic mode each source column is registered with its data type mapped
                    ' through GetTypeFiled; AgregarColumnas skips names that are already
                    ' registered.
                    AgregarColumnas(Col.ColumnName, Col.ColumnName, _EditarConDobleClic, CCLUtilidades.GetTypeFiled(Col.DataType), TipoCampoDataGridView.TextBox, False, True, True, TipoOrden.PorDefecto, True, True)
                Next
            End If

            ' ImportRow copies values into columns with matching names. Source columns that are
            ' not registered are dropped, and registered columns missing from the source start
            ' null.
            Dim NuevaTabla As DataTable = New DataTable
            For Each columna As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                NuevaTabla.Columns.Add(columna.nombre, Type.GetType(columna.tipodato))
            Next
            For Each Fila As DataRow In DataTable.Rows
                NuevaTabla.ImportRow(Fila)
            Next

            _DataTable = NuevaTabla

            TipoDeDato = 0

            For Each Fila As DataRow In _DataTable.Rows
                For Each columna As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas
                    If _DataTable.Columns.Contains(columna.nombre) Then
                        TipoDeDato = CCLUtilidades.TipoDeDato(Type.GetType(columna.tipodato))
                        If Not String.IsNullOrEmpty(columna.ReemplazarValores) Then
                            Dim Valores() As String = columna.ReemplazarValores.Split(";")
                            For i As Integer = 0 To Valores.Length - 1
                                Dim Val() As String = Valores(i).Split(",")
                                ' Uses the same pair format as ToDataTable, applied to the cell's
                                ' text. Here a cell that matches no pair keeps its original value,
                                ' unlike in ToDataTable.
                                If Fila(columna.nombre).ToString.ToUpper = Val(0).ToString.ToUpper Then
                                    Fila(columna.nombre) = Fila(columna.nombre).ToString.ToUpper.Replace(Val(0).ToString.ToUpper, Val(1).ToString.ToUpper)
                                End If
                            Next
                        End If

                        If columna.checkboxvalorhomologado Then
                            ' The cell is compared with the trimmed true value; a match stores
                            ' True and any other value stores False.
                            If Fila(columna.nombre) = columna.CheckBoxValorHomologadoVerdadero.ToString.Trim Then
                                Fila(columna.nombre) = True
                            Else
                                Fila(columna.nombre) = False
                            End If
                        Else
                            ' Null cells get 0, "" or False according to type, and dates stay
                            ' null, as in ToDataTable.
                            If Fila.IsNull(columna.nombre) Then
                                Select Case TipoDeDato
                                    Case CCLUtilidades.TipoDato.Numerico : Fila(columna.nombre) = 0
                                    Case CCLUtilidades.TipoDato.Texto : Fila(columna.nombre) = ""
                                    Case CCLUtilidades.TipoDato.FalsoVerdadero : Fila(columna.nombre) = False
                                End Select
                            End If
                        End If

                    End If
                Next

            Next

            dtgControl.Cargando = True

        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
        End Try
    End Sub

End Class
