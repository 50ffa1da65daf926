Imports System.ComponentModel
Imports TorreVo.Controls

' The grid's enums, the properties its host forms set and read, and the start-up routines
' (Initialize, ActualizarTotales, LoadVerColumnas) that only BRIVIVIADatagridControlGroup.PropertiesAndColumns.vb held.
Partial Public Class CCLDatagridControl

#Region "Enums"
    ''' <summary>
    ''' Only four numbers exist here, 0 to 3. Every other member is an alias of one of them, so code
    ''' that compares values cannot tell, for example, Paginado from EntityFramework. The value set
    ''' through CCLModoDeAccesoADatos is also copied onto the inner grid.
    ''' </summary>
    Public Enum TipoDeAccesoADatos As Integer
        EntityFramework = 0
        CONEXIONCONSULTAR = 1
        CONEXIONAUTOMATICO = 2
        NOCONEXION = 3
        ''' <summary>
        ''' Every member from here down to Fisico equals EntityFramework, which is 0.
        ''' </summary>
        Paginado = EntityFramework
        Serverside = EntityFramework
        Pagineo = EntityFramework
        Paginacion = EntityFramework
        Edmx = EntityFramework
        LINQ = EntityFramework
        BaseDeDatos = EntityFramework
        DatosEnBaseDeDatos = EntityFramework
        Dal = EntityFramework
        ObjetoNegocios = EntityFramework
        NHibernate = EntityFramework
        REMOTOASINCRONO = EntityFramework
        Incremental = EntityFramework
        EventosCargaBajoDemanda = EntityFramework
        Databound = EntityFramework
        CCLProcedimientoAlmacenado = EntityFramework
        CCLRapido = EntityFramework
        Bajo = EntityFramework
        Fisico = EntityFramework
        ''' <summary>
        ''' MANUAL, CCLManual and SegunElUsuario equal CONEXIONCONSULTAR (1). Automatico,
        ''' ModoDirecto and LocalHaciaServidor equal CONEXIONAUTOMATICO (2). Every member from
        ''' ModoDesconectado on equals NOCONEXION (3).
        ''' </summary>
        MANUAL = CONEXIONCONSULTAR
        CCLManual = CONEXIONCONSULTAR
        SegunElUsuario = CONEXIONCONSULTAR
        Automatico = CONEXIONAUTOMATICO
        ModoDirecto = CONEXIONAUTOMATICO
        LocalHaciaServidor = CONEXIONAUTOMATICO
        ModoDesconectado = NOCONEXION
        CCLModoDesconectado = NOCONEXION
        CCLTotalmenteDesconectado = NOCONEXION
        SinAccesoADatos = NOCONEXION
        SoloLectura = NOCONEXION
        SoloConsulta = NOCONEXION
        CACHE_MEMORIA = NOCONEXION
        Memoria = NOCONEXION
        EnMemoria = NOCONEXION
        SobreListas = NOCONEXION
        Lista = NOCONEXION
        ListaObjetos = NOCONEXION
        Objetos = NOCONEXION
        ColeccionDeObjetos = NOCONEXION
        DataTable = NOCONEXION
        DataSource = NOCONEXION
        DatasourceGenerico = NOCONEXION
        Cliente = NOCONEXION
        Modo_Cliente = NOCONEXION
        Tabla_Lista_De_Objetos_BD = NOCONEXION
        CargarTodosLosDatos = NOCONEXION
        Generico = NOCONEXION
        PowerDataGrid = NOCONEXION
        ControlDefinidoPorUsuario = NOCONEXION
        Personalizada = NOCONEXION
        ConOrigenDeDatos = NOCONEXION
    End Enum

    ''' <summary>EnGrilla edits in place, NoEditable ignores edits, any other value asks the host's form.
    ''' The designers give the numbers: 1 edits in place, 2 opens the host's form, 3 edits nothing.</summary>
    Public Enum TipoEdicion As Integer
        ''' <summary>
        ''' The numbers start at 1, so a zero TipoEdicion value matches no named member.
        ''' </summary>
        EnGrilla = 1
        FormularioExterno = 2
        NoEditable = 3
        ''' <summary>
        ''' Every member below is an alias of one of the three values above. Only the number is
        ''' stored, so an alias reads back as whichever member has that value.
        ''' </summary>
        Grilla = EnGrilla
        EdicionEnGrilla = EnGrilla
        EnMismaCelda = EnGrilla
        EnMemoria = EnGrilla
        Automatica = EnGrilla
        Modo_Integrado = EnGrilla
        SoloSet = NoEditable
        NoActualizarGuardarPaginacion = NoEditable
        Formulario = FormularioExterno
        LinkAndForm = FormularioExterno
        FormularioDeEdicion = FormularioExterno
        EN_MENU_SUPERIOR = FormularioExterno
        nuevoFormulario = FormularioExterno
        Ventana_de_dialogo = FormularioExterno
        VentanaFormularios = FormularioExterno
        Ventana = FormularioExterno
        SegunPermisoUsuario = FormularioExterno
        RegistroEnBaseDeDatos = FormularioExterno
        PopupForm = FormularioExterno
        Popup = FormularioExterno
        MODAL = FormularioExterno
        ListaObjetos = FormularioExterno
        Lista = FormularioExterno
        GrillaYForma = FormularioExterno
        GridModal = FormularioExterno
        Formulario_Nueva_Ventana = FormularioExterno
        FormularioModal = FormularioExterno
        FormularioDeEntrada = FormularioExterno
        FilaCompletaFormulario = FormularioExterno
        EntidadSimple = FormularioExterno
        Editar_En_Ventana = FormularioExterno
        EditarEnFormulario = FormularioExterno
        EdicionPorFormularioExterno = FormularioExterno
        DialogoModal = FormularioExterno
        CCLVentana = FormularioExterno
        CCLFormularioCompleto = FormularioExterno
        CCLEditarEnModal = FormularioExterno
        CCLEdicionConFormularioPersonalizado = FormularioExterno
        CCLAbriendoUnFormulario = FormularioExterno
    End Enum

    ''' <summary>
    ''' Here 0 is EnGrilla, so zero, the default of any unset variable of this type, means adding in
    ''' the grid.
    ''' </summary>
    Public Enum TipoAdicion As Integer
        EnGrilla = 0
        NoPermitido = 1
        FormularioExterno = 2
        DesdeGrilla = EnGrilla
        FilaEnPantalla = EnGrilla
        FilaEnBlanco = EnGrilla
        SoloEnFilasVacias = EnGrilla
        EnMemoria = EnGrilla
        Modo_Integrado = EnGrilla
        ModoNormal = EnGrilla
        LoteDeRegistros = EnGrilla
        ''' <summary>
        ''' NoAutorizado, Ninguno and SoloSet equal NoPermitido (1). Every member from Formulario on
        ''' equals FormularioExterno (2).
        ''' </summary>
        NoAutorizado = NoPermitido
        Ninguno = NoPermitido
        SoloSet = NoPermitido
        Formulario = FormularioExterno
        SOLO_EN_MENU_SUPERIOR = FormularioExterno
        LinkAndForm = FormularioExterno
        nuevoFormulario = FormularioExterno
        Ventana_de_dialogo = FormularioExterno
        VentanaFormularios = FormularioExterno
        Ventana = FormularioExterno
        RegistroEnBaseDeDatos = FormularioExterno
        Popup = FormularioExterno
        MODAL = FormularioExterno
        ListaObjetos = FormularioExterno
        GrillaYForma = FormularioExterno
        GridModal = FormularioExterno
        FormulariodeAdicion = FormularioExterno
        Formulario_Nueva_Ventana = FormularioExterno
        FormularioModal = FormularioExterno
        FormularioDeEntrada = FormularioExterno
        FormularioDeEdicion = FormularioExterno
        FilaCompletaFormulario = FormularioExterno
        DialogoModal = FormularioExterno
        DefinidoPorElDesarrollador = FormularioExterno
        ConDialogo = FormularioExterno
        CCLVentana = FormularioExterno
        CCLSoloAdicionFormulario = FormularioExterno
        CCLFormularioCompleto = FormularioExterno
        CCLAgregarEnModal = FormularioExterno
        CCLAbriendoUnFormulario = FormularioExterno
        Agregar_En_Ventana = FormularioExterno
        AdicionFilaPorFormularioExterno = FormularioExterno
    End Enum

    ''' <summary>Automatico adds a column for each field of the data loaded; Manual keeps the columns the host adds.</summary>
    Public Enum TipoAdicionColumnas As Integer
        ''' <summary>
        ''' Only two values exist: Manual (0) and Automatico (1). Each alias counts only by its
        ''' number. For example, Vacia, PorCantidad and Cruzadas all behave as Automatico.
        ''' </summary>
        Manual = 0
        Automatico = 1
        Ninguna = Manual
        Normal = Manual
        ColumnasPredeterminadas = Manual
        Vacia = Automatico
        SoloPermitidas = Manual
        SoloDefinidasEnObjetoDatosOrigen = Manual
        SobreEscribirPorColumnasDefinidas = Manual
        SinNinguna = Manual
        QuemadoEnForm = Manual
        PorCodigo = Manual
        PorCantidad = Automatico
        NoAdicionarColumnas = Manual
        ModoNormal = Manual
        ModoDataGrid = Manual
        Modal = Manual
        MenuContextual = Manual
        ManualSinAccionDeAplicacion = Manual
        Limitada = Manual
        InteractivoConHeader = Automatico
        Inicio = Manual
        Individual = Manual
        Hereda = Manual
        Grilla = Manual
        Cruzadas = Automatico
        ColumnasVisibles = Manual
        ColumnasFinales = Manual
        ColumnasDeGrilla = Manual
        COLUMNA_ENTERO = Manual
        CCLAdicionConFormularioPersonalizado = Manual
        Agrupar_Detalle_Columnas_Por_Tabla = Automatico
        CCLmanual = Manual
        Automatica = Automatico
        AdicionColumnasAutomatica = Automatico
        CCLAdicionAutomaticaDesdeConfiguracionDeColumnas = Automatico
        Datasource = Automatico
        Datacolumns = Automatico
        ColumnasDataTable = Automatico
        DesdeBaseDeDatos = Automatico
        FirstRow = Automatico
        Todas = Automatico
        CCLTodas = Automatico
        LibreAdicionColumnas = Automatico
    End Enum

    Public Enum TipoDeModificacionActual As Integer
        SinModificacion = 0
        Registro = 1
        Celda = 2
        ReglaDeNegocio = 3
        Ninguna = SinModificacion
        Ninguno = SinModificacion
        None = SinModificacion
        SinModificar = SinModificacion
        SinModificaciones = SinModificacion
        NoModificado = SinModificacion
        DatosNoModificados = SinModificacion
        NoModificable = SinModificacion
        NoPermitir = SinModificacion
        SoloLectura = SinModificacion
        soloConsulta = SinModificacion
        Consultar = SinModificacion
        CCLEnConsulta = SinModificacion
        SinSeleccion = SinModificacion
        Todos = SinModificacion
        Todas = SinModificacion
        TodasLasFilas = SinModificacion
        DataSource = SinModificacion
        ServerSide = SinModificacion
        BaseDeDatos = SinModificacion
        Lista = SinModificacion
        Manual = SinModificacion
        Despues = SinModificacion
        Datos_Y_Columnas_UI = SinModificacion
        OrdenamientoAgrupacionColumnas = SinModificacion
        ModificandoUnRegistro = Registro
        Edicion = Registro
        Editando = Registro
        Formulario = Registro
        Mantenimiento = Registro
        Grilla = Registro
        AgregandoModificandoEliminando = Registro
        Agregando_Por_Grilla_En_Memoria = Registro
        ModificandoCeldaActual = Celda
        CalcularAutomatica = ReglaDeNegocio
    End Enum

    ''' <summary>The index of the page-size combo box: 50, 100 or all rows.</summary>
    Public Enum TipoPaginacion As Integer
        ''' <summary>
        ''' These are combo-box indexes, not row counts. The CCLPaginacionCantidadRegistros getter
        ''' matches SelectedIndex against them, so the combo's items must stay in the order 50, 100,
        ''' all.
        ''' </summary>
        Registros50 = 0
        Registros100 = 1
        Todos = 2
        reten_50 = Registros50
        Predeterminado = Registros50
        Local = Todos
    End Enum

    ''' <summary>
    ''' LoadVerColumnas stores this in the Tag of each column-menu item. Generica marks an item for
    ''' a data column, and Personalizada marks the two fixed entries added after them.
    ''' </summary>
    Public Enum TipoColumna As Integer
        Generica = 0
        Personalizada = 1
    End Enum

    ''' <summary>
    ''' Only the first member is given a number. The members after it follow as 2, 3, 4 and 5.
    ''' </summary>
    Public Enum TipoBoton As Integer
        Personalizado = 1
        MenuPersonalizadoPrincipal
        MenuPersonalizadoDetalle
        BotonDesplegablePersonalizadoPrincipal
        BotonDesplegablePersonalizadoDetalle
    End Enum
#End Region

#Region "Propiedades"
    Private _PaginacionTodos As Boolean = False

    ''' <summary>
    ''' The getter returns the stored flag, not the button's state. Setting the property is what
    ''' keeps the two in step.
    ''' </summary>
    Public Property CCLPermiteAgregar() As Boolean
        Get
            Return _PermiteAgregar
        End Get
        Set(ByVal value As Boolean)
            _PermiteAgregar = value
            btnAgregar.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' One flag controls two buttons: btnEditar and btnEditarRegistro.
    ''' </summary>
    Public Property CCLPermiteEditar() As Boolean
        Get
            Return _PermiteEditar
        End Get
        Set(ByVal value As Boolean)
            _PermiteEditar = value
            btnEditar.Visible = value
            btnEditarRegistro.Visible = value
        End Set
    End Property

    Public Property CCLPermiteEliminar() As Boolean
        Get
            Return _PermiteEliminar
        End Get
        Set(ByVal value As Boolean)
            _PermiteEliminar = value
            btnEliminar.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' btnExportar serves both export flags. Each setter ORs its new value with the other stored
    ''' flag, so the button hides only when both are False. For example, CCLPermiteExportar = False
    ''' while Excel export is True leaves it visible.
    ''' </summary>
    Public Property CCLPermiteExportar() As Boolean
        Get
            Return _PermiteExportar
        End Get
        Set(ByVal value As Boolean)
            _PermiteExportar = value
            btnExportar.Visible = value Or _PermiteExportarExcel
        End Set
    End Property

    ''' <summary>
    ''' This mirrors CCLPermiteExportar: the button stays visible while either flag is True.
    ''' </summary>
    Public Property CCLPermiteExportarExcel() As Boolean
        Get
            Return _PermiteExportarExcel
        End Get
        Set(ByVal value As Boolean)
            _PermiteExportarExcel = value
            btnExportar.Visible = value Or _PermiteExportar
        End Set
    End Property

    Public Property CCLPermiteGrafico() As Boolean
        Get
            Return _PermiteGrafico
        End Get
        Set(ByVal value As Boolean)
            _PermiteGrafico = value
            btnGrafico.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The value is passed straight to the grid's row-resizing switch.
    ''' </summary>
    Public Property CCLPermiteCambiarTamanoFila() As Boolean
        Get
            Return _PermiteCambiarTamanoFila
        End Get
        Set(ByVal value As Boolean)
            _PermiteCambiarTamanoFila = value
            dtgControl.AllowUserToResizeRows = value
        End Set
    End Property

    ''' <summary>
    ''' The flag controls both the toolbar button and the menu item.
    ''' </summary>
    Public Property CCLPermiteVisualizarOrdenamiento() As Boolean
        Get
            Return _PermiteVisualizarOrdenamiento
        End Get
        Set(ByVal value As Boolean)
            _PermiteVisualizarOrdenamiento = value
            btnOrdenamiento.Visible = value
            MitOrdenamiento.Visible = value
        End Set
    End Property

    Public Property CCLPermiteVisualizarColumnas() As Boolean
        Get
            Return _PermiteVisualizarColumnas
        End Get
        Set(ByVal value As Boolean)
            _PermiteVisualizarColumnas = value
            btnColumnas.Visible = _PermiteVisualizarColumnas
        End Set
    End Property

    Public Property CCLPermiteVisualizarVer() As Boolean
        Get
            Return _PermiteVisualizarVer
        End Get
        Set(ByVal value As Boolean)
            _PermiteVisualizarVer = value
            btnVer.Visible = _PermiteVisualizarVer
        End Set
    End Property

    Public Property CCLTituloVer() As String
        Get
            Return btnVer.Text
        End Get
        Set(ByVal value As String)
            btnVer.Text = value
        End Set
    End Property

    Public Property CCLTituloAgregar() As String
        Get
            Return btnAgregar.Text
        End Get
        Set(ByVal value As String)
            btnAgregar.Text = value
        End Set
    End Property

    Public Property CCLTituloEdicion() As String
        Get
            Return btnEditar.Text
        End Get
        Set(ByVal value As String)
            btnEditar.Text = value
        End Set
    End Property

    Public Property CCLTituloEliminar() As String
        Get
            Return btnEliminar.Text
        End Get
        Set(ByVal value As String)
            btnEliminar.Text = value
        End Set
    End Property

    ''' <summary>
    ''' LoadVerColumnas reads this while building the column menu. That menu is built only during
    ''' the first successful Initialize, so a change made afterwards does not reach it.
    ''' </summary>
    Public Property CCLVerColumnasCantidadMaxima() As Integer
        Get
            Return _VerColumnasCantidadMaxima
        End Get
        Set(ByVal value As Integer)
            _VerColumnasCantidadMaxima = value
        End Set
    End Property

    ''' <summary>
    ''' When True, every visible column gets a visible menu item. When False,
    ''' CCLVerColumnasCantidadMaxima limits how many are visible.
    ''' </summary>
    Public Property CCLverColumnasVisualizarTodas() As Boolean
        Get
            Return _VerColumnasVisualizarTodas
        End Get
        Set(ByVal value As Boolean)
            _VerColumnasVisualizarTodas = value
        End Set
    End Property

    Public Property CCLSeleccionMultiple() As Boolean
        Get
            Return _SeleccionMultiple
        End Get
        Set(ByVal value As Boolean)
            _SeleccionMultiple = value
            dtgControl.MultiSelect = value
        End Set
    End Property

    ''' <summary>
    ''' The value is only stored here. This setter does not change the grid's own SelectionMode.
    ''' </summary>
    Public Property CCLTipoSeleccion() As DataGridViewSelectionMode
        Get
            Return _TipoSeleccion
        End Get
        Set(ByVal value As DataGridViewSelectionMode)
            _TipoSeleccion = value
        End Set
    End Property

    Public Property CCLVisualizarArchivoDeExcel() As Boolean
        Get
            Return _VisualizarArchivoExcel
        End Get
        Set(ByVal value As Boolean)
            _VisualizarArchivoExcel = value
        End Set
    End Property

    Public Property CCLColorGrillaEdicion() As Color
        Get
            Return _ColorGrillaEdicion
        End Get
        Set(ByVal value As Color)
            _ColorGrillaEdicion = value
        End Set
    End Property

    Public Property CCLColorGrillaSoloLectura() As Color
        Get
            Return _ColorGrillaSoloLectura
        End Get
        Set(ByVal value As Color)
            _ColorGrillaSoloLectura = value
        End Set
    End Property

    ''' <summary>
    ''' This and CCLColorLetraTotales wrap fields whose names have no underscore.
    ''' </summary>
    Public Property CCLColorFondoTotales() As Color
        Get
            Return ColorFondoTotal
        End Get
        Set(ByVal value As Color)
            ColorFondoTotal = value
        End Set
    End Property

    Public Property CCLColorLetraTotales() As Color
        Get
            Return ColorLetraTotal
        End Get
        Set(ByVal value As Color)
            ColorLetraTotal = value
        End Set
    End Property

    Public Property CCLTipoDeEdicion() As TipoEdicion
        Get
            Return _TipoEdicion
        End Get
        Set(ByVal value As TipoEdicion)
            _TipoEdicion = value
        End Set
    End Property

    Public Property CCLTipoDeAdicion() As TipoAdicion
        Get
            Return _TipoAdicion
        End Get
        Set(ByVal value As TipoAdicion)
            _TipoAdicion = value
        End Set
    End Property

    Public Property CCLTipoAdicionColumnas() As TipoAdicionColumnas
        Get
            Return _TipoAdicionColumnas
        End Get
        Set(ByVal value As TipoAdicionColumnas)
            _TipoAdicionColumnas = value
        End Set
    End Property

    Public Property CCLEditarConDobleClic() As Boolean
        Get
            Return _EditarConDobleClic
        End Get
        Set(ByVal value As Boolean)
            _EditarConDobleClic = value
        End Set
    End Property

    Public Property CCLHabilitarAgrupacion() As Boolean
        Get
            Return _HabilitarAgrupacion
        End Get
        Set(ByVal value As Boolean)
            _HabilitarAgrupacion = value
        End Set
    End Property

    ''' <summary>A panel of the host form that the minimize button shows and hides.</summary>
    <Browsable(False)>
    Public Property CCLPanelEncabezado() As Panel
        Get
            ' The getter returns whatever panel field the control currently holds.
            Return pnlEncabezado
        End Get
        Set(ByVal value As Panel)
            ' A Nothing value is ignored, so once a panel is set this property cannot clear it.
            If value IsNot Nothing Then pnlEncabezado = value
        End Set
    End Property

    Public Property CCLPanelEncabezadoVisible() As Boolean
        Get
            Return _BRIVIVIAPanelEncabezadoVisible
        End Get
        Set(ByVal value As Boolean)
            ' Only PanelMinimizar is shown or hidden here. The header panel itself is left as it
            ' is.
            _BRIVIVIAPanelEncabezadoVisible = value
            PanelMinimizar.Visible = value
        End Set
    End Property

    Public Property CCLReInicializarColumnasAlRefrescar() As Boolean
        Get
            Return _BRIVIVIAReInicializarColumnasAlRefrescar
        End Get
        Set(ByVal value As Boolean)
            _BRIVIVIAReInicializarColumnasAlRefrescar = value
        End Set
    End Property

    <Browsable(False)>
    Public Property CCLLayoutType() As DatagridControlCCLLayoutType
        Get
            Return _BRIVIVIALayoutType
        End Get
        Set(ByVal value As DatagridControlCCLLayoutType)
            _BRIVIVIALayoutType = value
        End Set
    End Property

    ''' <summary>The column sort chosen from a column header ("Nombre Asc"); it replaces the sort of the dialog.</summary>
    Public Property CCLOrdenamientoColumna() As String
        Get
            Return _OrdenamientoEntityFramework
        End Get
        Set(ByVal value As String)
            ' The same string is stored as the column sort and as the text to show.
            _OrdenamientoEntityFramework = value
            ' Clearing the dialog's sort here lets CCLOrdenamiento return this column sort on its
            ' next read, since the dialog sort is checked first.
            _strOrdenamiento = String.Empty
            _strOrdenamientoMostrar = value
            lblOrdenamiento.Text = value
        End Set
    End Property

    Public Property CCLOrdenamientoById() As String
        Get
            Return _strOrdenamientoById
        End Get
        Set(ByVal value As String)
            _strOrdenamientoById = value
        End Set
    End Property

    ''' <summary>The sort the host's query applies: the one the user chose, else the given default.</summary>
    Public ReadOnly Property CCLOrdenamiento(Optional ByVal OrdenamientoPorDefecto As String = "") As String
        Get
            ' Every read records the default it was given, so the stored default is always the one
            ' from the latest read.
            _OrdenPorDefecto = OrdenamientoPorDefecto
            ' Priority runs: the dialog sort, then the column sort, then the default. For example,
            ' with no dialog sort, a column sort of "Nombre Asc" and a default of "Id", the result
            ' is "Nombre Asc".
            If Not String.IsNullOrEmpty(_strOrdenamiento) Then Return _strOrdenamiento
            If Not String.IsNullOrEmpty(_OrdenamientoEntityFramework) Then Return _OrdenamientoEntityFramework
            Return OrdenamientoPorDefecto
        End Get
    End Property

    ''' <summary>The first row of the page to query; Initialize starts again at the first page and marks the load as a new data source.</summary>
    Public ReadOnly Property CCLPaginacionRegistroInicial(Optional ByVal Initialize As Boolean = False) As Long
        Get
            ' With Initialize True, reading resets paging to the first row.
            If Initialize Then numPaginacionRegistroInicial = 0
            ' The flag is overwritten on every read. A later read without the argument therefore
            ' sets it back to False.
            _InitializeDatasource = Initialize
            Return numPaginacionRegistroInicial
        End Get
    End Property

    ''' <summary>The page size chosen in the combo box (50, 100, or all rows).</summary>
    Public Property CCLPaginacionCantidadRegistros() As Long
        Get
            ' The size is worked out again from the combo on every read.
            Select Case cmbPaginacionNumeroRegistros.SelectedIndex
                Case TipoPaginacion.Registros100
                    _PaginacionCantidadRegistros = 100
                Case TipoPaginacion.Todos
                    ' Choosing all rows also resets the start row to 0, because every row then
                    ' fits in one page.
                    numPaginacionRegistroInicial = 0
                    ' Integer.MaxValue stands for no limit; it fits in this Long property.
                    _PaginacionCantidadRegistros = Integer.MaxValue
                Case TipoPaginacion.Registros50
                    _PaginacionCantidadRegistros = 50
            End Select
            ' With SelectedIndex -1 no case matches, so the value last stored is returned. That
            ' includes a value set through the setter, which any other index overwrites on the
            ' next read.
            Return _PaginacionCantidadRegistros
        End Get
        Set(ByVal value As Long)
            _PaginacionCantidadRegistros = value
        End Set
    End Property

    <Browsable(False)>
    Public ReadOnly Property BindingSource() As BindingSource
        Get
            Return bsDatagridControl
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLDatos() As DatagridControlDataSet
        Get
            Return dsDatagridControl
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLDataGridView() As CCLDataGridView
        Get
            Return dtgControl
        End Get
    End Property

    ''' <summary>The rows of the selected cells (or rows), or of the grouped list's selected items, as a copy of the grid's data table.</summary>
    <Browsable(False)>
    Public ReadOnly Property CCLDatosSeleccionados() As DatagridControlDataSet.DatosDataTable
        Get
            ' Clone copies the table's schema but no rows. Each ImportRow below copies a row, so
            ' changes to the result do not reach the grid's data.
            dtDatosSeleccionados = CType(dsDatagridControl.Datos.Clone, DatagridControlDataSet.DatosDataTable)
            ' Grouped, the rows are shown in the list view, whose items keep their data row in Tag.
            If DatosAgrupados() Then
                For Each Elemento As ListViewItem In ListView1.SelectedItems
                    ' Items whose Tag is not a DataRow are skipped and add nothing to the result.
                    If TypeOf Elemento.Tag Is DataRow Then dtDatosSeleccionados.ImportRow(Elemento.Tag)
                Next
                Return dtDatosSeleccionados
            End If
            ' The SortedSet drops duplicates and keeps ascending order. For example, selected
            ' cells in rows 4, 2 and 4 give rows 2 and 4, each imported once.
            Dim Indices As New SortedSet(Of Integer)
            For Each Celda As DataGridViewCell In dtgControl.SelectedCells
                Indices.Add(Celda.RowIndex)
            Next
            ' Whole selected rows are added as well, so the result covers both cell and row
            ' selection modes.
            For Each Fila As DataGridViewRow In dtgControl.SelectedRows
                Indices.Add(Fila.Index)
            Next
            For Each Indice As Integer In Indices
                ' Rows not bound to a DataRowView, such as the grid's new-row placeholder, give
                ' Nothing here and are skipped.
                Dim Vista As DataRowView = TryCast(dtgControl.Rows(Indice).DataBoundItem, DataRowView)
                If Vista IsNot Nothing Then dtDatosSeleccionados.ImportRow(Vista.Row)
            Next
            Return dtDatosSeleccionados
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLToolBarr() As ToolStrip
        Get
            Return ToolStrip1
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLMenu() As ContextMenuStrip
        Get
            Return ContextMenuStrip1
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLBotonAgregar() As ToolStripButton
        Get
            Return btnAgregar
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLBotonEditar() As ToolStripButton
        Get
            Return btnEditar
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLBotonEliminar() As ToolStripButton
        Get
            Return btnEliminar
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property CCLComboBoxPaginacion() As ToolStripComboBox
        Get
            Return cmbPaginacionNumeroRegistros
        End Get
    End Property

    Public Property CCLAvanzarConEnterEnGrilla() As Boolean
        Get
            Return dtgControl.AvanzaConEnter
        End Get
        Set(ByVal value As Boolean)
            dtgControl.AvanzaConEnter = value
        End Set
    End Property

    <Browsable(False)>
    Public Property CCLContexto() As Object
        Get
            Return dtgControl.CCLContexto
        End Get
        Set(ByVal value As Object)
            dtgControl.CCLContexto = value
        End Set
    End Property

    Public Property CCLModoDeAccesoADatos() As TipoDeAccesoADatos
        Get
            Return _ModoDeAccesoADatos
        End Get
        Set(ByVal value As TipoDeAccesoADatos)
            _ModoDeAccesoADatos = value
            dtgControl.CCLModoDeAccesoADatos = value
        End Set
    End Property

    Public Property CantidadTotalFilasEstimadas() As Long
        Get
            Return _CantidadTotalFilasEstimadas
        End Get
        Set(ByVal value As Long)
            _CantidadTotalFilasEstimadas = value
        End Set
    End Property

    Public Property Filtro() As String
        Get
            Return _Filtro
        End Get
        Set(ByVal value As String)
            _Filtro = value
        End Set
    End Property

    Public Property ConfimandoCambios() As Boolean
        Get
            Return _boolConfimandoCambios
        End Get
        Set(ByVal value As Boolean)
            _boolConfimandoCambios = value
        End Set
    End Property

    Public Property TipoModificacionActual() As TipoDeModificacionActual
        Get
            Return _TipoModificacionActual
        End Get
        Set(ByVal value As TipoDeModificacionActual)
            _TipoModificacionActual = value
        End Set
    End Property

    Public Property CeldaConError() As Boolean
        Get
            Return dtgControl.CeldaConError
        End Get
        Set(ByVal value As Boolean)
            dtgControl.CeldaConError = value
        End Set
    End Property

    Public Property MensajeError() As String
        Get
            Return dtgControl.MensajeError
        End Get
        Set(ByVal value As String)
            dtgControl.MensajeError = value
        End Set
    End Property

    <Browsable(False)>
    Public Property Cargando() As Boolean
        Get
            Return dtgControl.Cargando
        End Get
        Set(ByVal value As Boolean)
            dtgControl.Cargando = value
        End Set
    End Property

    <Browsable(False)>
    Public Property AgregandoFilaNueva() As Boolean
        Get
            Return dtgControl.AgregandoFilaNueva
        End Get
        Set(ByVal value As Boolean)
            dtgControl.AgregandoFilaNueva = value
        End Set
    End Property

    ''' <summary>The data row under the binding source's current position, or Nothing.</summary>
    <Browsable(False)>
    Public ReadOnly Property FilaActual() As DataRow
        Get
            ' When there is no current item, or it is not a DataRowView, TryCast gives Nothing and
            ' so does the property.
            Dim Vista As DataRowView = TryCast(bsDatagridControl.Current, DataRowView)
            If Vista Is Nothing Then Return Nothing
            Return Vista.Row
        End Get
    End Property
#End Region

#Region "Inicializacion"
    Public Sub Initialize()

        ' This records whether loading was already flagged on entry. The Finally block then clears
        ' Cargando only if this method set it, which leaves a caller's loading state alone.
        Dim boolCarga As Boolean = False

        ' Runs once: the column menu is built from Columnas only on the first successful call.
        If Not boolInitialize Then
            Try
                If dtgControl.Cargando Then
                    boolCarga = True
                End If
                ' Cargando stays True during the steps below and is cleared in Finally whether
                ' they succeed or throw.
                dtgControl.Cargando = True

                ' The binding source is pointed at the data set before the column menu, grid and
                ' total are set up, and those steps use it.
                bsDatagridControl.DataSource = dsDatagridControl

                ' The column menu is built from the Columnas table before LoadDataGridControl
                ' runs.
                LoadVerColumnas()

                LoadDataGridControl()

                ' The total is taken after the binding is in place, so it counts the bound rows.
                ActualizarTotales()

                ' Choosing the "50" item makes the page-size getter read 50 from then on.
                cmbPaginacionNumeroRegistros.SelectedItem = "50"

            Catch ex As Exception
                ' The exception goes back to the caller. boolInitialize stays False, so a later
                ' call runs every step again.
                Throw ex
            Finally
                If Not boolCarga Then dtgControl.Cargando = False
            End Try
            ' This is reached only when no step threw, which marks the control as initialized for
            ' all later calls.
            boolInitialize = True
        End If
    End Sub

    Public Sub ActualizarTotales()
        ' This is the binding source's item count, converted implicitly to text. It must be called
        ' again after the data or filter changes.
        lblTotal.Text = bsDatagridControl.Count
    End Sub

    Private Sub LoadVerColumnas()
        Try

            ' intItem numbers the visible columns from 1. It grows only for columns marked
            ' visible, so hidden columns do not use up the limit.
            Dim intItem As Integer = 1
            Dim bolVisible As Boolean = True

            For Each drv As DatagridControlDataSet.ColumnasRow In dsDatagridControl.Columnas

                ' bolVisible is reset for each row, so a column is hidden in the menu unless one
                ' of the rules below allows it.
                bolVisible = False

                ' A column not marked visible gets no menu item and no row in columnasdisponibles.
                If drv.visible Then

                    If _VerColumnasVisualizarTodas Then
                        bolVisible = True
                    Else
                        ' For example, with a limit of 3 and five visible columns, items 1 to 3
                        ' are shown. Items 4 and 5 are still added and checked, but hidden.
                        If intItem <= _VerColumnasCantidadMaxima Then
                            bolVisible = True
                        End If
                    End If

                    ' The item's Name is the column name, and later lookups by that key find the
                    ' first item with that name, so column names must differ.
                    btnColumnas.DropDownItems.Add(drv.nombre).Name = drv.nombre
                    ' Every column item starts checked, whether or not it is visible in the menu.
                    DirectCast(btnColumnas.DropDownItems(drv.nombre), ToolStripMenuItem).Checked = True
                    btnColumnas.DropDownItems(drv.nombre).ToolTipText = drv.titulo
                    ' The Generica tag marks this as a column item, apart from the two fixed
                    ' entries added after the loop.
                    btnColumnas.DropDownItems(drv.nombre).Tag = TipoColumna.Generica
                    btnColumnas.DropDownItems(drv.nombre).Text = drv.titulo
                    btnColumnas.DropDownItems(drv.nombre).Visible = bolVisible
                    AddHandler btnColumnas.DropDownItems(drv.nombre).Click, AddressOf SeleccionarColumnas
                    ' Each visible column's name and title are also recorded in
                    ' columnasdisponibles, so that table and the menu list the same columns.
                    dsDatagridControl.columnasdisponibles.AddcolumnasdisponiblesRow(drv.nombre, drv.titulo)

                    intItem += 1
                End If
            Next

            ' The "all columns" entry always comes after the column items, starts checked and uses
            ' the same click handler. Its Personalizada tag marks it as a fixed entry.
            btnColumnas.DropDownItems.Add(strSeleccionarColALL).Name = strSeleccionarColALL
            DirectCast(btnColumnas.DropDownItems(strSeleccionarColALL), ToolStripMenuItem).Checked = True
            btnColumnas.DropDownItems(strSeleccionarColALL).Tag = TipoColumna.Personalizada
            AddHandler btnColumnas.DropDownItems(strSeleccionarColALL).Click, AddressOf SeleccionarColumnas

            ' The custom-selection entry comes last. It is not checked and also uses
            ' SeleccionarColumnas, with the Personalizada tag.
            btnColumnas.DropDownItems.Add(strSeleccionarColPer).Name = strSeleccionarColPer
            btnColumnas.DropDownItems(strSeleccionarColPer).Tag = TipoColumna.Personalizada
            AddHandler btnColumnas.DropDownItems(strSeleccionarColPer).Click, AddressOf SeleccionarColumnas
            btnColumnas.DropDownItems(strSeleccionarColPer).Image = My.Resources.ExportToFile
            ' Fuchsia pixels in the icon are drawn transparent.
            btnColumnas.DropDownItems(strSeleccionarColPer).ImageTransparentColor = Color.Fuchsia

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub DataGridSoloLectura(ByVal boolSoloLectura As Boolean)
        ' This one-argument form passes False as the second argument of the two-argument overload.
        DataGridSoloLectura(boolSoloLectura, False)
    End Sub
#End Region

End Class
