' Declares the state of a user control built around a data grid, with a toolbar, status strip,
' context menu, paging controls, a grouping panel with list views, and background workers. Most
' fields are plain values set to their defaults here, and events are declared for the host to
' handle. The constructor runs the designer layout. Dispose releases the designer's component
' container and then always hands over to the base control. Fields that are created here with New
' are not placed in that container, so its disposal does not cover them.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.Browsable(True)> _
Partial Public Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets a method declared with Handles on it receive that control's
    ''' events. Assigning a new instance to the field moves those handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents dsDatagridControl As DatagridControlDataSet
    Friend WithEvents bsDatagridControl As System.Windows.Forms.BindingSource
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnEditarRegistro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEditarCelda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MitOrdenamiento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MitSeleccionarColumnas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFiltro As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A second BindingSource, separate from bsDatagridControl, so it keeps its own position and
    ''' current item.
    ''' </summary>
    Friend WithEvents bsPaginacion As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnBorrarFiltros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerFiltroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblOrdenamiento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtgControl As CCLDataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnColumnas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOrdenamiento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbPaginacionNumeroRegistros As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnActualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMoverPrimerItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMoverItemPrevio As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtPaginacion As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lblContadorPaginacion As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnMoverSiguienteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMoverUltimoItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAgregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeshacer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnGrafico As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlWaitCursor As System.Windows.Forms.Panel
    Friend WithEvents pbBarraEspera As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelMinimizar As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btnMinimizar As System.Windows.Forms.Button
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlAgrupamiento As System.Windows.Forms.Panel
    Friend WithEvents ListView1 As BRIVIVIAListView
    Friend WithEvents btnAgrupamiento As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared by the designer. BackgroundWorkerDataTable and BackgroundWorkerListView are two
    ''' further workers, created in field initializers lower down.
    ''' </summary>
    Friend WithEvents BackgroundWorkerList As System.ComponentModel.BackgroundWorker
    Friend WithEvents MitCopiarFila As System.Windows.Forms.ToolStripMenuItem

#Region "Members"
    ''' <summary>
    ''' _List is typed as Object and starts as Nothing, so any reader must check it and cast it.
    ''' threadList starts as Nothing and uses the Thread type imported above.
    ''' </summary>
    Private _List As Object = Nothing
    Private threadList As Thread = Nothing
    Private boolCellValidating As Boolean = False
    ''' <summary>
    ''' Both editing and adding start in the EnGrilla mode.
    ''' </summary>
    Private _TipoEdicion As TipoEdicion = TipoEdicion.EnGrilla
    Private _TipoAdicion As TipoAdicion = TipoAdicion.EnGrilla

    ''' <summary>
    ''' Created with the control, so each instance has its own models object from the start.
    ''' </summary>
    Private clDatagridControlModels As New BRIVIVIADatagridControlModels

    Private strNombreColumna As String = String.Empty

    ''' <summary>
    ''' Default look and labels for totals: white text on dark blue, with the captions "Suma" and
    ''' "Recuento".
    ''' </summary>
    Private ColorLetraTotal As System.Drawing.Color = System.Drawing.Color.White
    Private ColorFondoTotal As System.Drawing.Color = System.Drawing.Color.DarkBlue
    Private TextoSuma As String = "Suma"
    Private TextoRecuento As String = "Recuento"
    Private boolTotales As Boolean = False

    ''' <summary>
    ''' The Hashtable array is Nothing until it is assigned, so code must not index it before then.
    ''' groupColumn starts at index 0.
    ''' </summary>
    Private groupTables As System.Collections.Hashtable()
    Private groupColumn As Integer = 0
    Private numSizeFont As Decimal = 9.25
#End Region

#Region "Propiedades"
    Private _BRIVIVIAReInicializarColumnasAlRefrescar As Boolean = False
    Private _BRIVIVIALayoutType As DatagridControlCCLLayoutType
    ''' <summary>
    ''' Created here rather than by the designer, so it is not in components. Like any control, it
    ''' is disposed with this one only once it has been added to Controls.
    ''' </summary>
    Private pnlEncabezado As New System.Windows.Forms.Panel
    Private _BRIVIVIAPanelEncabezadoVisible As Boolean = False
    ''' <summary>
    ''' Starts at 0. It is a separate field from EstimatedRowCount, which starts at -1.
    ''' </summary>
    Private _CantidadTotalFilasEstimadas As Long = 0
    Private _HabilitarAgrupacion As Boolean = True
#End Region

#Region "Variables Ordenamiento"
    ''' <summary>
    ''' Both sort strings start empty.
    ''' </summary>
    Private _OrdenamientoEntityFramework As String = String.Empty

    Private _OrdenPorDefecto As String = String.Empty
#End Region

#Region "Events"
    ''' <summary>
    ''' With no subscriber attached, RaiseEvent on any of these events does nothing and throws
    ''' nothing.
    ''' </summary>
    Event CCLCellValidating As BRIVIVIACellValidatingEventHandler
    Event BRIVIVIAOrdenamientoColumnaClick As BRIVIVIAOrdenamientoColumnaClickEventHandler
    Event CCLBackgroundWorkerRunWorkerCompleted As BRIVIVIABackgroundWorkerRunWorkerCompletedEventHandler
    Event CCLBackgroundWorkerRunWorkerCompletedListView As BRIVIVIABackgroundWorkerRunWorkerCompletedListViewEventHandler
#End Region

    ''' <summary>
    ''' Defaults to 50 records per page, with the starting record at 0.
    ''' </summary>
    Private _PaginacionCantidadRegistros As Long = 50

    Private numPaginacionRegistroInicial As Long = 0

    Private _InitializeDatasource As Boolean = False
    ''' <summary>
    ''' Data access defaults to EntityFramework, and columns default to being added manually.
    ''' </summary>
    Private _ModoDeAccesoADatos As TipoDeAccesoADatos = TipoDeAccesoADatos.EntityFramework
    Private _TipoAdicionColumnas As TipoAdicionColumnas = TipoAdicionColumnas.Manual
    Private _EditarConDobleClic As Boolean = True
    Private _PermiteAgregar As Boolean = True
    Private _PermiteGrafico As Boolean = True
    ''' <summary>
    ''' CStr on a Boolean yields the text "True", so the filter starts as that string, not as an
    ''' empty string.
    ''' </summary>
    Private _Filtro As String = CStr(True)
    Private _PermiteEditar As Boolean = True
    Event CCLAbriendoMenu As BRIVIVIAAbriendoMenuEventHandler
    Private _ColorGrillaEdicion As System.Drawing.Color = System.Drawing.SystemColors.Control
    Event BRIVIVIABuscarClick As BRIVIVIABuscarClickEventHandler
    Event CCLAgregarClick As BRIVIVIAAgregarClickEventHandler
    Event CCLAbrirFormularioDeAdicion As BRIVIVIAAbrirFormularioDeAdicionEventHandler
    Private _ColorGrillaSoloLectura As System.Drawing.Color = System.Drawing.Color.White
    Event CCLFilaAdicionada As BRIVIVIAFilaAdicionadaEventHandler
    Private _VerColumnasCantidadMaxima As Integer = 10
    Private _VerColumnasVisualizarTodas As Boolean = True
    Private _PermiteEliminar As Boolean = True
    Event BRIVIVIAValidarFila As BRIVIVIAValidarFilaEventHandler
    Private _PermiteExportar As Boolean = True
    Private _PermiteExportarExcel As Boolean = True
    Event CCLValidarCelda As BRIVIVIAValidarCeldaEventHandler
    Private _SeleccionMultiple As Boolean = False
    Event CurrentCellChanged As CurrentCellChangedEventHandler
    ''' <summary>
    ''' The selection mode starts as CellSelect, with multiple selection off.
    ''' </summary>
    Private _TipoSeleccion As System.Windows.Forms.DataGridViewSelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    Private _PermiteCambiarTamanoFila As Boolean = False
    Private _VisualizarArchivoExcel As Boolean = True
    ''' <summary>
    ''' Stays Nothing until a table is assigned.
    ''' </summary>
    Private dtDatosSeleccionados As DatagridControlDataSet.DatosDataTable
    Private _PermiteVisualizarOrdenamiento As Boolean = True
    Event CCLCeldaModificada As BRIVIVIACeldaModificadaEventHandler
    Event CCLEliminarFila As BRIVIVIAEliminarFilaEventHandler
    Event CCLGuardarFilaNueva As BRIVIVIAGuardarFilaNuevaEventHandler
    ''' <summary>
    ''' All three sort strings start empty.
    ''' </summary>
    Private _strOrdenamientoById As String = String.Empty
    Private _strOrdenamiento As String = String.Empty
    Private _strOrdenamientoMostrar As String = String.Empty
    Event CCLFilaModificada As BRIVIVIAFilaModificadaEventHandler
    ''' <summary>
    ''' The control starts with no modification in progress.
    ''' </summary>
    Private _TipoModificacionActual As TipoDeModificacionActual = TipoDeModificacionActual.SinModificacion
    Event BRIVIVIAMoverPrimerItem As BRIVIVIAMoverPrimerItemEventHandler
    Event BRIVIVIAMoverItemPrevio As BRIVIVIAMoverItemPrevioEventHandler
    Event BRIVIVIAMoverItemSiguiente As BRIVIVIAMoverItemSiguienteEventHandler
    Event BRIVIVIAMoverUltimoItem As BRIVIVIAMoverUltimoItemEventHandler
    Event BRIVIVIAActualizar As BRIVIVIAActualizarEventHandler
    Event BRIVIVIAPaginacion As BRIVIVIAPaginacionEventHandler
    Private _boolConfimandoCambios As Boolean = False
    Private _PermiteVisualizarColumnas As Boolean = True
    Event CCLEditarClick As BRIVIVIAEditarClickEventHandler
    Event CCLAbrirFormularioDeEdicion As BRIVIVIAAbrirFormularioDeEdicionEventHandler
    Event CCLClickBotones As BRIVIVIAClickBotonesEventHandler
    Event CCLClickBotonesMenuItems As BRIVIVIAClickBotonesMenuItemsEventHandler
    Private _PermiteVisualizarVer As Boolean = True
    Event CCLConsultarDatos As BRIVIVIAConsultarDatosEventHandler

    ''' <summary>
    ''' These constants are fixed at compile time. strCmbDisplayMember and strCmbValueMember are the
    ''' column names a bound list source needs for its display and value members.
    ''' </summary>
    Private Const strTotalizarGrupo As String = "Totalizar"
    Private Const strNingunGrupo As String = "(Ninguno)"
    Private Const strSeleccionarColALL As String = "Seleccionar_Todas"
    Private Const strSeleccionarColPer As String = "Seleccionar..."
    Private Const strCmbDisplayMember As String = "nombre"
    Private Const strCmbValueMember As String = "valor"
    Private Const strCampoSoloLectura As String = "Campo de solo lectura"

    ''' <summary>
    ''' Row and the DataRow arrays are Nothing until assigned, so a loop over them has to test for
    ''' Nothing first.
    ''' </summary>
    Private Row As System.Data.DataRow = Nothing
    Private drs() As System.Data.DataRow
    Private drsColumnasDisponibles() As System.Data.DataRow
    Private drsColumnasDisponiblesagrupamiento() As System.Data.DataRow

    Private boolSeleccionarTodos As Boolean = True
    Private boolInitialize As Boolean = False
    Private _Initialize As Boolean = False

    Private boolTotalizado As Boolean = False

    ''' <summary>
    ''' Both tables start as Nothing.
    ''' </summary>
    Private dtList As System.Data.DataTable = Nothing
    Private _DataTable As System.Data.DataTable = Nothing

    ''' <summary>
    ''' Listview para exportar el contenido del grid
    ''' </summary>
    ''' <remarks></remarks>
    Private ListViewOriginal As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
    ''' <summary>
    ''' Like pnlEncabezado, it is created outside the designer and is not in components.
    ''' </summary>
    Private ListView2 As New BRIVIVIAListView

    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Dim at class level declares a private field.
    ''' </summary>
    Dim WorkerCompleted As Boolean = False

    ''' <summary>
    ''' Neither worker is added to components, so the Dispose override below does not dispose them.
    ''' </summary>
    Private WithEvents BackgroundWorkerDataTable As New System.ComponentModel.BackgroundWorker
    Private WithEvents BackgroundWorkerListView As New System.ComponentModel.BackgroundWorker

    Private boolFilaTotal As Boolean = False

    ''' <summary>
    ''' Field initializers run before this body, so pnlEncabezado, ListView2 and the two workers
    ''' already exist when InitializeComponent builds the designer controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose runs even if disposing the components throws.
        Try
            ' disposing is False when the call comes from finalization, and other managed objects
            ' must not be touched then. components is Nothing when the designer added no
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Always reached. The base class then disposes the child controls and the window
            ' handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
