' Defines a Windows Forms user control built around one DataGridView, DataGridView1, and keeps the
' state that shapes how the grid behaves. That state covers whether rows are edited and added in
' the grid, paging size and start, sort strings, colours for editable and read-only grids,
' column-visibility limits, and permission flags for adding, editing, deleting and exporting, each
' with a default. The control declares events for menus, adding, editing, validating cells and
' rows, deleting, saving new rows, moving between items, refreshing, paging, button clicks and
' querying data. Its Dispose override frees the designer's component container before the base
' control is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVIADatagridControlGroup
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally lets base disposal run even if disposing the components throws.
        Try
            ' Components are freed only on an explicit Dispose call, not from finalization, and
            ' only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handler methods can attach to the grid's events with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

#Region "Declaraciones"
    Private boolCellValidating As Boolean = False
    ''' <summary>
    ''' By default, editing happens inside the grid rather than elsewhere.
    ''' </summary>
    Private _TipoEdicion As TipoEdicion = TipoEdicion.EnGrilla
    ''' <summary>
    ''' By default, new rows are added inside the grid rather than elsewhere.
    ''' </summary>
    Private _TipoAdicion As TipoAdicion = TipoAdicion.EnGrilla
    Public Event CCLAbriendoMenu As BRIVIVIAAbriendoMenuEventHandler
    Public Event CCLAgregarClick As BRIVIVIAAgregarClickEventHandler
    Public Event CCLAbrirFormularioDeAdicion As BRIVIVIAAbrirFormularioDeAdicionEventHandler
    Public Event BRIVIVIAValidarFila As BRIVIVIAValidarFilaEventHandler
    Public Event CCLValidarCelda As BRIVIVIAValidarCeldaEventHandler
    Public Event CurrentCellChanged As CurrentCellChangedEventHandler
    Public Event CCLCeldaModificada As BRIVIVIACeldaModificadaEventHandler
    Public Event CCLEliminarFila As BRIVIVIAEliminarFilaEventHandler
    Public Event CCLGuardarFilaNueva As BRIVIVIAGuardarFilaNuevaEventHandler
    Public Event CCLFilaModificada As BRIVIVIAFilaModificadaEventHandler
    Public Event BRIVIVIAMoverPrimerItem As BRIVIVIAMoverPrimerItemEventHandler
    Public Event BRIVIVIAMoverItemPrevio As BRIVIVIAMoverItemPrevioEventHandler
    Public Event BRIVIVIAMoverItemSiguiente As BRIVIVIAMoverItemSiguienteEventHandler
    Public Event BRIVIVIAMoverUltimoItem As BRIVIVIAMoverUltimoItemEventHandler
    Public Event BRIVIVIAActualizar As BRIVIVIAActualizarEventHandler
    Public Event BRIVIVIAPaginacion As BRIVIVIAPaginacionEventHandler
    Public Event CCLEditarClick As BRIVIVIAEditarClickEventHandler
    Public Event CCLAbrirFormularioDeEdicion As BRIVIVIAAbrirFormularioDeEdicionEventHandler
    Public Event CCLClickBotones As BRIVIVIAClickBotonesEventHandler
    Public Event CCLClickBotonesMenuItems As BRIVIVIAClickBotonesMenuItemsEventHandler
    Public Event CCLConsultarDatos As BRIVIVIAConsultarDatosEventHandler
    ''' <summary>
    ''' Fixed text "valor", kept as a constant so every use shares one spelling.
    ''' </summary>
    Private Const strCmbValueMember = "valor"
    Private Const strCampoSoloLectura = "Campo de solo lectura"
    Private clDatagridControlModels As New BRIVIVIADatagridControlModels
    Private strNombreColumna As String = String.Empty

    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    'Lista de Propiedades
    '************************************
    Private _CantidadTotalFilasEstimadas As Long = 0
    ''' <summary>
    ''' Sort expression, separate from the default order kept in _OrdenPorDefecto below.
    ''' </summary>
    Private _OrdenamientoEntityFramework As String = String.Empty
    Private _OrdenPorDefecto As String = String.Empty
    ''' <summary>
    ''' Page size, 50 records by default.
    ''' </summary>
    Private _PaginacionCantidadRegistros As Integer = 50
    ''' <summary>
    ''' Paging starts at record 0, so with the default size the first page spans records 0 to 49.
    ''' </summary>
    Private numPaginacionRegistroInicial As Integer = 0
    Private _ModoDeAccesoADatos As TipoDeAccesoADatos = TipoDeAccesoADatos.EntityFramework
    Private _TipoAdicionColumnas As TipoAdicionColumnas = TipoAdicionColumnas.Manual
    Private _EditarConDobleClic As Boolean = True
    Private _PermiteAgregar As Boolean = True
    Private _Filtro As String = True
    Private _PermiteEditar As Boolean = True
    ''' <summary>
    ''' Editable grids default to the system Control colour and read-only grids to white.
    ''' </summary>
    Private _ColorGrillaEdicion As Color = Color.FromKnownColor(KnownColor.Control)
    Private _ColorGrillaSoloLectura As Color = Color.White
    ''' <summary>
    ''' At most 10 columns by default, though showing all columns is also on by default.
    ''' </summary>
    Private _VerColumnasCantidadMaxima As Integer = 10
    Private _VerColumnasVisualizarTodas As Boolean = True
    Private _PermiteEliminar As Boolean = True
    Private _PermiteExportar As Boolean = True
    Private _PermiteExportarExcel As Boolean = True
    Private _SeleccionMultiple As Boolean = False
    Private _TipoSeleccion As DataGridViewSelectionMode = DataGridViewSelectionMode.CellSelect
    Private _PermiteCambiarTamanoFila As Boolean = False
    Private _VisualizarArchivoExcel As Boolean = True
    Private _PermiteVisualizarOrdenamiento As Boolean = True
    Private _strOrdenamiento As String = String.Empty
    Private _strOrdenamientoMostrar As String = String.Empty
    ''' <summary>
    ''' Starts with no pending modification.
    ''' </summary>
    Private _TipoModificacionActual As TipoDeModificacionActual = TipoDeModificacionActual.SinModificacion
    Private _boolConfimandoCambios As Boolean = False
    Private _PermiteVisualizarColumnas As Boolean = True
    Private _PermiteVisualizarVer As Boolean = True


    ''' <summary>
    ''' Row is a single DataRow, while drs and drsColumnasDisponibles hold arrays of rows, all unset
    ''' at construction.
    ''' </summary>
    Private Row As DataRow = Nothing
    Private drs As DataRow()
    Private drsColumnasDisponibles As DataRow()
    Private boolSeleccionarTodos As Boolean = True
    Private boolInitialize As Boolean = False
    ''' <summary>
    ''' Starts at -1, a value no row count can take, whereas _CantidadTotalFilasEstimadas starts at
    ''' 0.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
#End Region

    ''' <summary>
    ''' Designer-built controls, DataGridView1 among them, are created by InitializeComponent during
    ''' construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
