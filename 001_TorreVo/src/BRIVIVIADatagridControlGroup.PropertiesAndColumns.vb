' Runs a data grid user control whose column metadata, data rows and combo-box lookup entries are
' kept in the dsDatagridControl dataset. Callers register columns with AgregarColumnas, or let
' LoadDatos derive them from a type's properties. They can add lookup entries, then pass data
' through DataSource, which loads the Datos table, runs the one-time Initialize and positions the
' grid. Initialize builds the column drop-down menu from the metadata rows, and that menu's click
' handler shows or hides grid columns. The menu handlers here and AgregarColumnas store each
' column's visibility as the text "True" or "False" in the Prefix of its Datos DataColumn.
Option Explicit On
Imports System.ComponentModel
Imports Oracle.DataAccess.Client
Imports TorreVo.Controls

Partial Public Class BRIVIVIADatagridControlGroup
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Propiedades"


    <System.ComponentModel.Category("Behaivor"), _
    System.ComponentModel.Description("Activa o inactiva el boton de visualizar las columnas"), _
    System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property CCLPermiteVisualizarColumnas() As Boolean
        Get
            ' The getter returns the stored flag instead of btnColumnas.Visible, so the value read
            ' back matches what was set even while the button itself is not on screen.
            Return _PermiteVisualizarColumnas
        End Get
        Set(ByVal value As Boolean)
            ' Setting the flag also shows or hides the column-selection button at once.
            _PermiteVisualizarColumnas = value
            btnColumnas.Visible = _PermiteVisualizarColumnas
        End Set
    End Property


    <System.ComponentModel.Category("Behaivor"), _
    System.ComponentModel.Description("Activa o inactiva el boton ver"), _
     System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property CCLPermiteVisualizarVer() As Boolean
        Get
            Return _PermiteVisualizarVer
        End Get
        Set(ByVal value As Boolean)
            ' Same pattern for the view button: the flag is remembered and the button's visibility
            ' is applied immediately.
            _PermiteVisualizarVer = value
            btnVer.Visible = _PermiteVisualizarVer
        End Set
    End Property

    ''' <summary>
    ''' The title properties keep no field of their own; they read and write the button's Text
    ''' directly, so the value is whatever the button currently shows.
    ''' </summary>
    <System.ComponentModel.Category("Behaivor"), _
      System.ComponentModel.DefaultValue(GetType(String), ""), _
  System.ComponentModel.Description("Titulo del boton ver")> _
    Public Property CCLTituloVer() As String
        Get
            Return btnVer.Text
        End Get
        Set(ByVal value As String)
            btnVer.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Behaivor"), _
      System.ComponentModel.DefaultValue(GetType(String), ""), _
  System.ComponentModel.Description("Titulo del boton agregar")> _
    Public Property CCLTituloAgregar() As String
        Get
            Return btnAgregar.Text
        End Get
        Set(ByVal value As String)
            btnAgregar.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Behaivor"), _
      System.ComponentModel.DefaultValue(GetType(String), ""), _
      System.ComponentModel.Description("Tutulo del boton editar")> _
    Public Property CCLTituloEdicion() As String
        Get
            Return btnEditar.Text
        End Get
        Set(ByVal value As String)
            btnEditar.Text = value
        End Set
    End Property

      <System.ComponentModel.Category("Behaivor"), _
      System.ComponentModel.DefaultValue(GetType(String), ""), _
      System.ComponentModel.Description("Titulo del boton eliminar")> _
    Public Property CCLTituloEliminar() As String
        Get
            Return btnEliminar.Text
        End Get
        Set(ByVal value As String)
            btnEliminar.Text = value
        End Set
    End Property

#End Region

#Region "Procedimientos y funciones Datagrid Control"
    ''' <summary>
    ''' Carga las columnas que seran visibles 
    ''' </summary>
    ''' <remarks></remarks>
    Const strSeleccionarColALL As String = "Seleccionar_Todas"
    ''' <summary>
    ''' Names of the two entries appended after the column entries in the column menu.
    ''' SeleccionarColumnas decides what a click does by comparing the clicked item's Name with
    ''' these, so no column may be registered under either name.
    ''' </summary>
    Const strSeleccionarColPer As String = "Seleccionar..."
    Const strCmbDisplayMember As String = "nombre"

    ''' <summary>
    ''' The body runs at most once per control instance. boolInitialize is set only after the steps
    ''' succeed, so an exception leaves it False and a later call tries again. LoadVerColumnas reads
    ''' the Columnas rows, so columns must already be registered when the first call happens.
    ''' </summary>
    Public Sub Initialize()

        ' Remembers whether a caller had already raised Cargando, so the Finally only lowers a
        ' flag this method raised itself. Example: called from DataSource, Cargando is already
        ' True, boolCarga becomes True, and the flag stays raised until DataSource's own Finally
        ' clears it.
        Dim boolCarga As Boolean = False

        If Not boolInitialize Then
            Try

                If dtgControl.Cargando Then
                    boolCarga = True
                End If
                dtgControl.Cargando = True

                bsDatagridControl.DataSource = dsDatagridControl

                LoadVerColumnas()

                LoadDataGridControl()

                ActualizarTotales()

                cmbPaginacionNumeroRegistros.SelectedItem = "50"

            Catch ex As Exception
                Throw ex
            Finally
                If Not boolCarga Then dtgControl.Cargando = False
            End Try
            boolInitialize = True

            Dim Datos As New DataTable
            Dim Dr As DataRow
            Datos.Columns.Add(strCmbDisplayMember, GetType(String))
            Datos.Columns.Add("descripcion", GetType(String))
            Datos.Rows.Add("pruebas", "pruebas")
        End If
    End Sub


    ''' <summary>
    ''' Actualiza las cantidades de total 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ActualizarTotales()
        ' The label shows BindingSource.Count as text; DataSource calls this right after loading,
        ' and Initialize calls it again.
        lblTotal.Text = BindingSource.Count
    End Sub

    ''' <summary>
    ''' Adds one menu entry for each Columnas row flagged visible, then the select-all and
    ''' custom-selection entries, and wires every entry to SeleccionarColumnas. Column entries start
    ''' checked. Only the first _VerColumnasCantidadMaxima of them appear in the menu, unless
    ''' _VerColumnasVisualizarTodas is set. Example: with a maximum of 3 and five visible columns,
    ''' entries 1 to 3 appear. Entries 4 and 5 stay hidden in the menu, yet they remain checked and
    ''' listed in columnasdisponibles. It is called only from Initialize, whose guard keeps the
    ''' entries from being added twice.
    ''' </summary>
    Private Sub LoadVerColumnas()
        Try

            ' intItem counts only the columns flagged visible, starting at 1, so the maximum
            ' applies to a column's position among those columns.
            Dim intItem As Integer = 1
            Dim bolVisible As Boolean = True

            For Each drv As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas

                bolVisible = False

                If drv.visible Then

                    If _VerColumnasVisualizarTodas Then
                        bolVisible = True
                    Else
                        If intItem <= _VerColumnasCantidadMaxima Then
                            bolVisible = True
                        End If
                    End If

                    ' Each entry is named after its column so later code can find it by that name
                    ' in DropDownItems and in dtgControl.Columns. The Generica tag marks it as a
                    ' column entry for SeleccionarTodasLasColumnas.
                    btnColumnas.DropDownItems.Add(drv.nombre).Name = drv.nombre
                    DirectCast(btnColumnas.DropDownItems(drv.nombre), ToolStripMenuItem).Checked = True
                    btnColumnas.DropDownItems(drv.nombre).ToolTipText = drv.titulo
                    btnColumnas.DropDownItems(drv.nombre).Tag = TipoColumna.Generica
                    btnColumnas.DropDownItems(drv.nombre).Text = drv.titulo
                    btnColumnas.DropDownItems(drv.nombre).Visible = False
                    AddHandler btnColumnas.DropDownItems(drv.nombre).Click, AddressOf SeleccionarColumnas
                    dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(drv.nombre, drv.titulo)

                    If bolVisible = True Then
                        btnColumnas.DropDownItems(drv.nombre).Visible = True
                    End If

                    intItem += 1
                End If
            Next

            ' The select-all entry starts checked, matching the column entries, and its
            ' Personalizada tag keeps SeleccionarTodasLasColumnas from treating it as a column.
            btnColumnas.DropDownItems.Add(strSeleccionarColALL).Name = strSeleccionarColALL
            DirectCast(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = True
            btnColumnas.DropDownItems(strSeleccionarColALL).Tag = TipoColumna.Personalizada
            AddHandler btnColumnas.DropDownItems(strSeleccionarColALL).Click, AddressOf SeleccionarColumnas

            ' The custom-selection entry is never checked by this code, so a click on it always
            ' reaches the dialog branch in SeleccionarColumnas.
            btnColumnas.DropDownItems.Add(strSeleccionarColPer).Name = strSeleccionarColPer
            btnColumnas.DropDownItems(strSeleccionarColPer).Tag = TipoColumna.Personalizada
            AddHandler btnColumnas.DropDownItems(strSeleccionarColPer).Click, AddressOf SeleccionarColumnas
            btnColumnas.DropDownItems(strSeleccionarColPer).Image = My.Resources.ExportToFile
            btnColumnas.DropDownItems(strSeleccionarColPer).ImageTransparentColor = Color.Fuchsia

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Click handler for every menu entry. A click toggles the entry's check, except on the custom
    ''' entry, which opens the dialog instead. The boolSeleccionarTodos field starts True and turns
    ''' False when the click unchecks something. For the select-all entry that value is passed on:
    ''' clicking it while checked hides every column, and clicking it while unchecked shows them
    ''' all. Errors go to ShowError rather than being rethrown, because this runs as an event
    ''' handler.
    ''' </summary>
    Private Sub SeleccionarColumnas(ByVal sender As Object, ByVal e As System.EventArgs)
        boolSeleccionarTodos = True
        Dim strNameCol As String = DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Name
        Try
            If DirectCast(btnColumnas.DropDownItems(strNameCol), ToolStripMenuItem).Checked Then
                DirectCast(btnColumnas.DropDownItems(strNameCol), ToolStripMenuItem).Checked = False
                boolSeleccionarTodos = False
            Else
                If strNameCol = strSeleccionarColPer Then
                    SeleccionarColumnasPersonalizadas()
                Else
                    DirectCast(btnColumnas.DropDownItems(strNameCol), ToolStripMenuItem).Checked = True
                End If
            End If

            ' The custom entry is excluded because SeleccionarColumnasPersonalizadas has already
            ' applied the dialog's result.
            If strNameCol <> strSeleccionarColPer Then
                If strNameCol = strSeleccionarColALL Then
                    SeleccionarTodasLasColumnas(boolSeleccionarTodos)
                Else
                    ' The grid column's visibility follows the entry's new check state, and the
                    ' Datos column's Prefix records the same state as text.
                    dtgControl.Columns(strNameCol).Visible = DirectCast(btnColumnas.DropDownItems(strNameCol), ToolStripMenuItem).Checked
                    dsDatagridControl.Datos.Columns(strNameCol).Prefix = DirectCast(btnColumnas.DropDownItems(strNameCol), ToolStripMenuItem).Checked.ToString
                End If
                ' Unchecking any single column, or select-all itself, leaves the select-all entry
                ' unchecked. Checking a column back does not re-check it.
                If Not boolSeleccionarTodos Then
                    DirectCast(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = boolSeleccionarTodos
                End If
            End If

        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one check state to every entry tagged Generica, which includes the column entries
    ''' hidden in the menu. Each grid column's visibility and Datos Prefix then follow that state.
    ''' The select-all and custom entries are skipped by their Personalizada tag.
    ''' </summary>
    Private Sub SeleccionarTodasLasColumnas(ByVal boolSeleccionarTodos As Boolean)
        Try
            Dim strName As String = String.Empty

            For intItem As Integer = 0 To btnColumnas.DropDownItems.Count - 1
                strName = btnColumnas.DropDownItems(intItem).Name
                If btnColumnas.DropDownItems(intItem).Tag = TipoColumna.Generica Then
                    If boolSeleccionarTodos Then
                        DirectCast(btnColumnas.DropDownItems(strName), ToolStripMenuItem).Checked = True
                    Else
                        DirectCast(btnColumnas.DropDownItems(strName), ToolStripMenuItem).Checked = False
                        boolSeleccionarTodos = False
                    End If
                    dtgControl.Columns(strName).Visible = DirectCast(btnColumnas.DropDownItems(strName), ToolStripMenuItem).Checked
                    dsDatagridControl.Datos.Columns(strName).Prefix = dtgControl.Columns(strName).Visible.ToString
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the column dialog over the shared dataset and grid. After OK, columns listed in
    ''' columnas_visibles_disponibles are hidden and those in columnas_visibles_seleccionadas are
    ''' shown, and each one's Prefix and menu check are updated to match.
    ''' </summary>
    Private Sub SeleccionarColumnasPersonalizadas()
        Try
            Dim dgCol As New BRIVIVIADatagridControlSeleccionarColumnasDialog(dsDatagridControl, dtgControl)

            If dgCol.ShowDialog = Windows.Forms.DialogResult.OK Then
                boolSeleccionarTodos = True
                ' Hiding runs before showing, so a name present in both tables ends up visible.
                For Each drvDis As DatagridControlDataSet.columnas_visibles_disponiblesRow In dsDatagridControl.columnas_visibles_disponibles
                    dtgControl.Columns(drvDis.nombre).Visible = False
                    dsDatagridControl.Datos.Columns(drvDis.nombre).Prefix = dtgControl.Columns(drvDis.nombre).Visible.ToString
                    DirectCast(btnColumnas.DropDownItems(drvDis.nombre), ToolStripMenuItem).Checked = dtgControl.Columns(drvDis.nombre).Visible
                Next
                For Each drvSel As DatagridControlDataSet.columnas_visibles_seleccionadasRow In dsDatagridControl.columnas_visibles_seleccionadas
                    dtgControl.Columns(drvSel.nombre).Visible = True
                    dsDatagridControl.Datos.Columns(drvSel.nombre).Prefix = dtgControl.Columns(drvSel.nombre).Visible.ToString
                    DirectCast(btnColumnas.DropDownItems(drvSel.nombre), ToolStripMenuItem).Checked = dtgControl.Columns(drvSel.nombre).Visible
                Next
                ' Select-all stays checked only when at least one column is selected and none is
                ' left available. Example: 4 selected and 0 available keeps it checked, while 4
                ' selected and 1 available, or 0 selected, unchecks it.
                If dsDatagridControl.columnas_visibles_seleccionadas.Count = 0 Or (dsDatagridControl.columnas_visibles_seleccionadas.Count > 0 And _
                   dsDatagridControl.columnas_visibles_disponibles.Count > 0) Then boolSeleccionarTodos = False
                DirectCast(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = boolSeleccionarTodos
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Se invoca cuando las tablas existen en el control de datos y se esta usando en una busqueda 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DataSource(Of T)(ByVal list As IList(Of T), ByVal CantidadTotalFilas As Long)
        ' Loads a list of T into the grid. Cargando stays True for the whole sequence. The Finally
        ' always lowers it and restores the cursor, even when a step throws.
        Try
            Me.Cursor = Cursors.WaitCursor
            dtgControl.Cargando = True

            ' The caller's total row count is stored in the field and in EstimatedRowCount before
            ' loading and does not depend on the number of items in list.
            _CantidadTotalFilasEstimadas = CantidadTotalFilas
            EstimatedRowCount = _CantidadTotalFilasEstimadas

            LoadDatos(Of T)(list)
            DataGridSoloLectura(True, False)

            ActualizarTotales()
            InitializeNavigator()
            ' LoadDatos runs before Initialize, so on the first call the columns derived from T
            ' are already in Columnas when the column menu is built. On later calls Initialize
            ' does nothing, so the menu keeps the columns from the first load.
            Initialize()
            PosicionarFila()
            AjustarPosicionColumnas()
            DataGridInicializarEdicion()


        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub DataSource(ByVal DataTable As DataTable, ByVal CantidadTotalFilas As Long)
        ' Same sequence as the generic overload, with the rows taken from a DataTable.
        Try
            Me.Cursor = Cursors.WaitCursor
            dtgControl.Cargando = True

            _CantidadTotalFilasEstimadas = CantidadTotalFilas
            EstimatedRowCount = _CantidadTotalFilasEstimadas

            LoadDatos(DataTable)
            DataGridSoloLectura(True, False)

            ActualizarTotales()
            InitializeNavigator()
            Initialize()
            PosicionarFila()
            AjustarPosicionColumnas()
            DataGridInicializarEdicion()


        Catch ex As Exception
            Throw ex
        Finally
            dtgControl.Cargando = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PosicionarFila()
        Try
            ' Runs only when Datos has rows. Switching SelectionMode to CellSelect and back clears
            ' the grid's current selection and keeps the configured mode; when the mode already is
            ' CellSelect, neither assignment changes anything. The binding source then moves to
            ' the first row.
            If dsDatagridControl.Datos.Count > 0 Then
                Dim sel As DataGridViewSelectionMode
                sel = dtgControl.SelectionMode
                dtgControl.SelectionMode = DataGridViewSelectionMode.CellSelect
                dtgControl.SelectionMode = sel
                bsDatagridControl.Position = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub AgregarColumnas(ByVal nombre As String, ByVal titulo As String, _
     ByVal EditarConDobleClic As Boolean, ByVal tipodato As System.Type, ByVal tipocontrol As TipoCampoDataGridView, ByVal sololectura As Boolean, ByVal visible As Boolean, _
    ByVal permitenulos As Boolean, ByVal TipoOrden As TipoOrden, ByVal PermiteModificarEnEdicion As Boolean, ByVal AnchoColumnaAutomatico As Boolean, _
    Optional ByVal AnchoColumnaManual As Integer = 100, Optional ByVal TipoLetrta As TipoDeLetra = TipoDeLetra.Normal, Optional ByVal MaxLength As Integer = 0, _
Optional ByVal ValorDeSecuencia As Boolean = False, Optional ByVal CheckBoxConValoresHomologados As Boolean = False, _
Optional ByVal CheckBoxValorHomologadoVerdadero As String = "A", Optional ByVal CheckBoxValorHomologadoFalso As String = "I", _
Optional ByVal Formato As String = "", _
Optional ByVal FechaDelSistema As Boolean = False, Optional ByVal VisibleVerColumnas As CCLBoolean = CCLBoolean.Null, _
Optional ByVal ReemplazarValores As String = "", Optional ByVal AutoIncrementValue As Boolean = Nothing, _
Optional ByVal Totalizar As Boolean = False, _
Optional ByVal Tag As Object = Nothing)
        ' Registers a column in two places: a metadata row in Columnas, read by LoadVerColumnas
        ' and LoadDatos, and a typed DataColumn in Datos. A name already present in Columnas is
        ' ignored entirely, so a second call with that name changes none of its settings.
        Try
            If dsDatagridControl.Columnas.Select("nombre = '" & nombre & "'").Length = 0 Then
                ' An empty or Nothing title falls back to the column name.
                If String.IsNullOrEmpty(titulo) Then
                    titulo = nombre
                End If

                ' The type is stored as its FullName text, which LoadDatos turns back into a Type
                ' with System.Type.GetType.
                dsDatagridControl.Columnas.AddColumnasRow(nombre, titulo, tipodato.FullName, tipocontrol, sololectura, _
                 visible, permitenulos, TipoLetrta, MaxLength, ValorDeSecuencia, CheckBoxConValoresHomologados, _
                CheckBoxValorHomologadoVerdadero, CheckBoxValorHomologadoFalso, TipoOrden, PermiteModificarEnEdicion, AnchoColumnaAutomatico, AnchoColumnaManual, _
                EditarConDobleClic, Formato, FechaDelSistema, VisibleVerColumnas, VisibleVerColumnas, False, ReemplazarValores, AutoIncrementValue, Totalizar, Tag)

                dsDatagridControl.Datos.Columns.Add(nombre, tipodato)
                dsDatagridControl.Datos.Columns(nombre).AllowDBNull = permitenulos
                dsDatagridControl.Datos.Columns(nombre).Caption = titulo
                dsDatagridControl.Datos.Columns(nombre).ReadOnly = sololectura
                ' Prefix holds the initial visibility as "True" or "False", the same text the menu
                ' handlers write later.
                dsDatagridControl.Datos.Columns(nombre).Prefix = visible.ToString
                If TipoDeDato(tipodato) = TorreVo.TipoDato.Texto Then
                    ' Only text columns get a length limit. A MaxLength of 0 becomes -1,
                    ' DataColumn's value for no limit, and any other number is applied as given.
                    ' Example: 20 caps the column at 20 characters.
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
    ''' Adds one DetalleColumnas entry per list item for the combo column NombreColumna. The value
    ''' comes from the property named ValueMember and the text from the property named
    ''' DisplayMember, both found through TypeDescriptor. The inner loop stops as soon as both are
    ''' found, and items with a Nothing value or empty text add nothing. Example: an item with
    ''' Codigo = 7 and Nombre = "Norte", called with "Codigo" and "Nombre", adds (NombreColumna, 7,
    ''' "Norte").
    ''' </summary>
    Public Sub AgregarDetalleColumnasTipoComboBox(Of T)(ByVal list As IList(Of T), ByVal NombreColumna As String, ByVal ValueMember As Object, ByVal DisplayMember As String)
        Try

            dsDatagridControl.Datos.Clear()
            Dim Indice As Integer = 0
            Dim Type As Type = GetType(T)
            Dim Properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Type)
            Dim Valor As Object = Nothing
            Dim Display As String = String.Empty

            For Each item As T In list
                Valor = Nothing
                Display = ""
                For Each prop As PropertyDescriptor In Properties
                    If prop.Name = ValueMember Then
                        Valor = prop.GetValue(item)
                    End If
                    If prop.Name = DisplayMember Then
                        Display = prop.GetValue(item)
                    End If
                    If Not Valor Is Nothing And Not String.IsNullOrEmpty(Display) Then
                        dsDatagridControl.DetalleColumnas.AddDetalleColumnasRow(NombreColumna, Valor, Display)
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub AgregarDetalleColumnasTipoComboBox(ByVal NombreColumna As String, ByVal ValueMember As Object, ByVal DisplayMember As String)
        Try
            ' Adds a single lookup entry, with the value converted to text by CStr before it is
            ' stored.
            dsDatagridControl.DetalleColumnas.AddDetalleColumnasRow(NombreColumna, CStr(ValueMember), DisplayMember)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adiciona los datos al control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AgregarDatos(ByVal ParamArray Valores() As Object)
        Try
            ' Values are matched to Datos columns by position, which is the order in which
            ' AgregarColumnas created them, so callers must pass them in that order.
            dsDatagridControl.Datos.Rows.Add(Valores)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Agrega Datos a la Tabla Memoria 	
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadDatos(Of T)(ByVal list As IList(Of T))
        ' Fills Datos with one row per list item. In automatic mode each property of T that
        ' TipoDeDato classifies as true/false, date, numeric or text is first registered as a
        ' visible, editable, nullable text-box column named and titled after the property. Because
        ' AgregarColumnas skips names it already knows, repeated loads add no duplicate columns.
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Type As Type = GetType(T)
            Dim Properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Type)

            If _TipoAdicionColumnas = TipoAdicionColumnas.Automatico Then
                For Each prop As PropertyDescriptor In Properties
                    If TipoDeDato(prop.PropertyType) = TipoDato.FalsoVerdadero Or TipoDeDato(prop.PropertyType) = TipoDato.Fecha Or TipoDeDato(prop.PropertyType) = TipoDato.Numerico Or TipoDeDato(prop.PropertyType) = TipoDato.Texto Then
                        AgregarColumnas(prop.Name, prop.Name, _EditarConDobleClic, GetTypeFiled(prop.PropertyType), TipoCampoDataGridView.TextBox, False, True, True, TipoOrden.PorDefecto, True, True, 100, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Null, "", Nothing, False, Nothing)
                    End If
                Next
            End If
            ' Rows from any earlier load are removed here; the columns stay.
            dsDatagridControl.Datos.Clear()
            Dim IsFirstOcurrence As Boolean = False
            Dim Indice As Integer = 0

            For Each item As T In list

                Dim row As DataRow = CType(dsDatagridControl.Datos.NewRow(), DataRow)

                For Each prop As PropertyDescriptor In Properties


                    ' Only properties that have a metadata row in Columnas are copied, so outside
                    ' automatic mode the registered columns decide what is loaded.
                    drs = dsDatagridControl.Columnas.Select("nombre = '" & prop.Name & "'", "")

                    If drs.Length > 0 Then
                        ' Columns with homologated check-box values are stored as booleans by
                        ' comparing the property's trimmed text with the configured true value.
                        ' Example: with "A" and "I", " A " becomes True, while "I" or any other
                        ' text becomes False. Continue For skips the type-based conversion below.
                        If drs(0).Item("checkboxvalorhomologado") Then
                            If Convert.ToString(prop.GetValue(item)).Trim = drs(0).Item("CheckBoxValorHomologadoVerdadero").ToString.Trim Then
                                row(prop.Name) = True
                            Else
                                row(prop.Name) = False
                            End If
                            Continue For
                        End If


                        ' The conversion follows the column's registered type, not the property's
                        ' own type. Missing values become 0 for numeric columns, "" for text and
                        ' True for true/false columns, and are left unset for dates.
                        Select Case TipoDeDato(System.Type.GetType(dsDatagridControl.Columnas.Select("nombre = '" & prop.Name & "'")(0).Item("tipodato")))
                            Case TipoDato.Numerico
                                row(prop.Name) = 0
                                If Not String.IsNullOrEmpty(prop.GetValue(item)) Then
                                    row(prop.Name) = prop.GetValue(item)
                                End If
                            Case TipoDato.Texto
                                row(prop.Name) = ""
                                If Not String.IsNullOrEmpty(prop.GetValue(item)) Then
                                    ' Single quotes are removed from text values. Example: "it's"
                                    ' is stored as "its".
                                    row(prop.Name) = prop.GetValue(item).ToString.Replace("'", "")
                                End If
                            Case TipoDato.Fecha
                                If Not prop.GetValue(item) Is Nothing Then
                                    If Not String.IsNullOrEmpty(prop.GetValue(item)) Then
                                        row(prop.Name) = prop.GetValue(item)
                                    End If
                                End If

                            Case TipoDato.FalsoVerdadero
                                row(prop.Name) = True
                                If Not String.IsNullOrEmpty(prop.GetValue(item)) Then
                                    row(prop.Name) = prop.GetValue(item)
                                End If
                        End Select
                    End If
                Next
                dsDatagridControl.Datos.Rows.Add(row)
                Indice = Indice + 1

            Next

            ' AcceptChanges marks every loaded row as Unchanged, so later grid edits are tracked
            ' against this load instead of the whole table counting as added.
            dsDatagridControl.Datos.AcceptChanges()
            InitializeColumns()

            DataGridView1.DataSource = dsDatagridControl.Datos
        Catch ex As Exception
            Throw ex
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region
 
End Class
