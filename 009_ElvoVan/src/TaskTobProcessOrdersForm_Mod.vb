' Displays one process order's header values and its picking tasks in a grid-based form, with
' context-menu actions on the tasks. The constructor stores the security context, process id and
' task type. On Load, the order header is fetched by ProcessId into the labels, then the user's
' resource list sets the task-confirm permission flag. Only after that do the column,
' custom-button and search steps run. Temporary files recorded in htImages are deleted when the
' form closes.
Imports System.IO
Imports System.Drawing.Imaging
Imports FensaLia
Imports TorreVo
Imports System.Drawing.Printing
Imports Waybills
Imports Microsoft.Reporting.WinForms
Imports SWWebService


Partial Public Class TaskTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Controls are declared WithEvents so that Handles clauses elsewhere in the class can bind to
    ''' their events.
    ''' </summary>
    Friend WithEvents PnlPickingOrders As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsPickingOrdersCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsCreateRePickTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ENABLETASKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMPLETETASKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CANCELTASKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsTaskPriority As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsIncrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsDecrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPicking As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProcessId As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblLines As System.Windows.Forms.Label
    Friend WithEvents LblProcessIdValue As System.Windows.Forms.Label
    Friend WithEvents LblLinesValue As System.Windows.Forms.Label
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.Label
    Friend WithEvents LblTotalTaskValue As System.Windows.Forms.Label
    Friend WithEvents LblTotalTask As System.Windows.Forms.Label
    Friend WithEvents TlsAssingUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsSplitTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsMergeTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsPrintLabel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DgvPickingTasks As TorreVo.CCLDatagridControl
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitterControlDalvodex1 As TorreVo.CCLSplitterControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel


    ''' <summary>
    ''' Security context passed into the constructor; its UserName selects the resource list that
    ''' decides permissions.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim ServiceOutbound As New ServiceOutbound
    Dim ColumnsConfig As Hashtable
    Dim PickingTask As New VOB_PICKING_TASKS_VO3
    Dim oAreaVo As VOB_AREAS_VO
    Dim oProcessVo1 As VOB_PROCESS_ORDERS_VO1
    Dim oOperationVo As VOB_OPERATIONS_VO


    Public TypeTask As String
    Public TaskLabels As String()
    Dim ReportViewer1 As New ReportViewer
    ''' <summary>
    ''' Task type currently selected; it starts as Picking until changed.
    ''' </summary>
    Dim TipoTareaSeleccionada As TipoTarea = TipoTarea.Picking
    Private RowTask As DataRow = Nothing
    ''' <summary>
    ''' Holds paths of temporary files. On closing they are read back with integer keys 0 to
    ''' Count-1, so entries must be added under those keys.
    ''' </summary>
    Private htImages As New Hashtable
    ''' <summary>
    ''' True only when the user's resource list contains the name in TlsTaskConfirm; it stays False
    ''' if the lookup fails.
    ''' </summary>
    Dim boolTaskConfirm As Boolean = False
    ''' <summary>
    ''' Resource name matched exactly, and case-sensitively, against the user's resource list.
    ''' </summary>
    Dim TlsTaskConfirm As String = "PickingTaskConfirm"
    ''' <summary>
    ''' ProcessId and TypeTaskDoIt are assigned here, before Load fires, because LoadValuesForm
    ''' reads ProcessId when the form loads.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ProcessId As Long, TypeTaskDoIt As String)
        '' Llamado necesario para el diseñador
        InitializeComponent()

        '' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx
        SetResources()
        Me.TypeTaskDoIt = TypeTaskDoIt
        Me.ProcessId = ProcessId
    End Sub

    ' Nueva función para cargar los valores del formulario
    Private Sub LoadValuesForm()
        Try


            ' If the service throws or returns Nothing, the exception is caught below. The labels
            ' then keep their designer text and loading continues with the remaining steps.
            oProcessVo1 = ServiceOutbound.Vob1ProcessOrdersGetById(ProcessId)
            LblProcessIdValue.Text = oProcessVo1.PRO_ID
            LblDescriptionValue.Text = oProcessVo1.PRO_DESCRIPTION
            LblLinesValue.Text = oProcessVo1.PRO_LINES
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

        End Try


    End Sub



    ''' <summary>
    ''' Cleanup is best effort: the first failed delete ends the loop, so files after it are left on
    ''' disk.
    ''' </summary>
    Private Sub TaskTobProcessOrdersForm_Mod_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            For i = 0 To htImages.Count - 1
                ' Each path is fetched by its integer key. A missing key gives Nothing, whose
                ' ToString throws and is swallowed by the catch.
                File.Delete(htImages.Item(i).ToString)
            Next
        Catch ex As Exception
            'Dado que es una operación que no supone un impacto relevante en el funcionamiento
            'de la aplicación, no se monta la estrcutcura de tratamiento de mensajes y excepciones
            'Esta excepcion no genera ningún  efecto que el usuario pueda percibir, ni se hace 
            'ni log
        End Try

    End Sub
    Private Sub TaskTobProcessOrdersForm_Mod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Order matters: the header and the permission flag are set before columns, buttons
            ' and the search that fills the grid. The first two steps catch their own errors, so a
            ' failure there does not stop the later steps.
            LoadValuesForm()
            InitializeSecurityForm()
            LoadColumnas()
            LoadBotonesPersonalizados()
            Search(True)

        Catch ex As Exception
            ' Exceptions from the later steps are rethrown out of the Load handler.
            Throw ex
        End Try
    End Sub

    Public Sub InitializeSecurityForm()
        Try
            ' If the service call fails, the message box shows the error and boolTaskConfirm keeps
            ' its earlier value, which is False on first load.
            Dim listMenuResourses As List(Of String) = ServiceOutbound.TscResourcesByUserList(ctx.UserName.ToString())
            If listMenuResourses.Contains(TlsTaskConfirm) Then
                boolTaskConfirm = True
            Else
                boolTaskConfirm = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
