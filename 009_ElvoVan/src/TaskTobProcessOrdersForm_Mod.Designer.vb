Partial Class TaskTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskTobProcessOrdersForm_Mod))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPicking = New System.Windows.Forms.TabPage()
        Me.PnlPickingOrders = New System.Windows.Forms.Panel()
        Me.DgvPickingTasks = New TorreVo.CCLDatagridControl()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TlsPickingOrdersCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAssingUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsTaskPriority = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsIncrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsDecrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsSplitTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMergeTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ENABLETASKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMPLETETASKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CANCELTASKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsCreateRePickTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsPrintLabel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLines = New System.Windows.Forms.Label()
        Me.LblProcessId = New System.Windows.Forms.Label()
        Me.LblProcessIdValue = New System.Windows.Forms.Label()
        Me.LblLinesValue = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblDescriptionValue = New System.Windows.Forms.Label()
        Me.LblTotalTaskValue = New System.Windows.Forms.Label()
        Me.LblTotalTask = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.SplitterControlDalvodex1 = New TorreVo.CCLSplitterControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPicking.SuspendLayout()
        Me.PnlPickingOrders.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPicking)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(864, 343)
        Me.TabControl1.TabIndex = 26
        '
        'TabPicking
        '
        Me.TabPicking.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPicking.Controls.Add(Me.PnlPickingOrders)
        Me.TabPicking.Location = New System.Drawing.Point(4, 22)
        Me.TabPicking.Name = "TabPicking"
        Me.TabPicking.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPicking.Size = New System.Drawing.Size(856, 317)
        Me.TabPicking.TabIndex = 0
        Me.TabPicking.Text = "Picking"
        '
        'PnlPickingOrders
        '
        Me.PnlPickingOrders.Controls.Add(Me.DgvPickingTasks)
        Me.PnlPickingOrders.Controls.Add(Me.StatusStrip2)
        Me.PnlPickingOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPickingOrders.Location = New System.Drawing.Point(3, 3)
        Me.PnlPickingOrders.Name = "PnlPickingOrders"
        Me.PnlPickingOrders.Size = New System.Drawing.Size(850, 311)
        Me.PnlPickingOrders.TabIndex = 24
        '
        'DgvPickingTasks
        '
        Me.DgvPickingTasks.BackColor = System.Drawing.Color.White
        Me.DgvPickingTasks.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.DgvPickingTasks.CeldaConError = False
        Me.DgvPickingTasks.ConfimandoCambios = False
        Me.DgvPickingTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPickingTasks.Filtro = "True"
        Me.DgvPickingTasks.Location = New System.Drawing.Point(0, 0)
        Me.DgvPickingTasks.MensajeError = ""
        Me.DgvPickingTasks.Name = "DgvPickingTasks"
        Me.DgvPickingTasks.CCLAvanzarConEnterEnGrilla = True
        Me.DgvPickingTasks.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.DgvPickingTasks.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.DgvPickingTasks.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.DgvPickingTasks.CCLColorLetraTotales = System.Drawing.Color.White
        Me.DgvPickingTasks.CCLContexto = Nothing
        Me.DgvPickingTasks.CCLEditarConDobleClic = True
        Me.DgvPickingTasks.CCLHabilitarAgrupacion = True
        Me.DgvPickingTasks.CCLLayoutType = Nothing
        Me.DgvPickingTasks.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Edmx
        Me.DgvPickingTasks.CCLOrdenamientoColumna = ""
        Me.DgvPickingTasks.CCLPanelEncabezadoVisible = False
        Me.DgvPickingTasks.CCLPermiteAgregar = True
        Me.DgvPickingTasks.CCLPermiteCambiarTamanoFila = False
        Me.DgvPickingTasks.CCLPermiteEditar = True
        Me.DgvPickingTasks.CCLPermiteEliminar = False
        Me.DgvPickingTasks.CCLPermiteExportar = True
        Me.DgvPickingTasks.CCLPermiteExportarExcel = True
        Me.DgvPickingTasks.CCLPermiteGrafico = False
        Me.DgvPickingTasks.CCLPermiteVisualizarColumnas = True
        Me.DgvPickingTasks.CCLPermiteVisualizarOrdenamiento = True
        Me.DgvPickingTasks.CCLPermiteVisualizarVer = True
        Me.DgvPickingTasks.CCLSeleccionMultiple = True
        Me.DgvPickingTasks.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.InteractivoConHeader
        Me.DgvPickingTasks.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Ninguno
        Me.DgvPickingTasks.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.EntidadSimple
        Me.DgvPickingTasks.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPickingTasks.CCLTituloAgregar = "Agregar"
        Me.DgvPickingTasks.CCLTituloEdicion = "Editar"
        Me.DgvPickingTasks.CCLTituloEliminar = "Eliminar"
        Me.DgvPickingTasks.CCLTituloVer = "Ver"
        Me.DgvPickingTasks.CCLVerColumnasCantidadMaxima = 10
        Me.DgvPickingTasks.CCLverColumnasVisualizarTodas = True
        Me.DgvPickingTasks.CCLVisualizarArchivoDeExcel = True
        Me.DgvPickingTasks.Size = New System.Drawing.Size(850, 289)
        Me.DgvPickingTasks.TabIndex = 27
        Me.DgvPickingTasks.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.SoloLectura
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsPickingOrdersCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 289)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(850, 22)
        Me.StatusStrip2.TabIndex = 26
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'TlsPickingOrdersCount
        '
        Me.TlsPickingOrdersCount.BackColor = System.Drawing.Color.Transparent
        Me.TlsPickingOrdersCount.Name = "TlsPickingOrdersCount"
        Me.TlsPickingOrdersCount.Size = New System.Drawing.Size(0, 17)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserToolStripMenuItem, Me.TlsAssingUsers, Me.ToolStripMenuItem1, Me.TlsTaskPriority, Me.ToolStripMenuItem3, Me.TlsSplitTasks, Me.TlsMergeTasks, Me.ToolStripSeparator4, Me.ENABLETASKToolStripMenuItem, Me.COMPLETETASKToolStripMenuItem, Me.CANCELTASKToolStripMenuItem, Me.ToolStripMenuItem2, Me.TlsCreateRePickTask, Me.TlsPrintLabel})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(196, 248)
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.UserToolStripMenuItem.Text = "USER"
        '
        'TlsAssingUsers
        '
        Me.TlsAssingUsers.Name = "TlsAssingUsers"
        Me.TlsAssingUsers.Size = New System.Drawing.Size(195, 22)
        Me.TlsAssingUsers.Text = "ASSING USER"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(192, 6)
        '
        'TlsTaskPriority
        '
        Me.TlsTaskPriority.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsIncrement, Me.TlsDecrement})
        Me.TlsTaskPriority.Name = "TlsTaskPriority"
        Me.TlsTaskPriority.Size = New System.Drawing.Size(195, 22)
        Me.TlsTaskPriority.Text = "PRIORITY"
        '
        'TlsIncrement
        '
        Me.TlsIncrement.Name = "TlsIncrement"
        Me.TlsIncrement.Size = New System.Drawing.Size(142, 22)
        Me.TlsIncrement.Text = "INCREMENT"
        '
        'TlsDecrement
        '
        Me.TlsDecrement.Name = "TlsDecrement"
        Me.TlsDecrement.Size = New System.Drawing.Size(142, 22)
        Me.TlsDecrement.Text = "DECREMENT"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(192, 6)
        '
        'TlsSplitTasks
        '
        Me.TlsSplitTasks.Name = "TlsSplitTasks"
        Me.TlsSplitTasks.Size = New System.Drawing.Size(195, 22)
        Me.TlsSplitTasks.Text = "SPLIT TASKS"
        '
        'TlsMergeTasks
        '
        Me.TlsMergeTasks.Name = "TlsMergeTasks"
        Me.TlsMergeTasks.Size = New System.Drawing.Size(195, 22)
        Me.TlsMergeTasks.Text = "MERGE TASKS"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(192, 6)
        '
        'ENABLETASKToolStripMenuItem
        '
        Me.ENABLETASKToolStripMenuItem.Name = "ENABLETASKToolStripMenuItem"
        Me.ENABLETASKToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ENABLETASKToolStripMenuItem.Text = "ENABLE TASK"
        '
        'COMPLETETASKToolStripMenuItem
        '
        Me.COMPLETETASKToolStripMenuItem.Name = "COMPLETETASKToolStripMenuItem"
        Me.COMPLETETASKToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.COMPLETETASKToolStripMenuItem.Text = "COMPLETE TASK"
        '
        'CANCELTASKToolStripMenuItem
        '
        Me.CANCELTASKToolStripMenuItem.Name = "CANCELTASKToolStripMenuItem"
        Me.CANCELTASKToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CANCELTASKToolStripMenuItem.Text = "CANCEL TASK"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(192, 6)
        '
        'TlsCreateRePickTask
        '
        Me.TlsCreateRePickTask.Name = "TlsCreateRePickTask"
        Me.TlsCreateRePickTask.Size = New System.Drawing.Size(195, 22)
        Me.TlsCreateRePickTask.Text = "CREATE PICKING TASK"
        '
        'TlsPrintLabel
        '
        Me.TlsPrintLabel.Name = "TlsPrintLabel"
        Me.TlsPrintLabel.Size = New System.Drawing.Size(195, 22)
        Me.TlsPrintLabel.Text = "PRINT LABEL"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.TlsRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(864, 25)
        Me.ToolStrip1.TabIndex = 29
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TlsRefresh
        '
        Me.TlsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsRefresh.Image = CType(resources.GetObject("TlsRefresh.Image"), System.Drawing.Image)
        Me.TlsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsRefresh.Name = "TlsRefresh"
        Me.TlsRefresh.Size = New System.Drawing.Size(58, 22)
        Me.TlsRefresh.Text = "REFRESH"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 158.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblLines, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessIdValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLinesValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescriptionValue, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTotalTaskValue, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTotalTask, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(864, 59)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'LblLines
        '
        Me.LblLines.AutoSize = True
        Me.LblLines.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLines.Location = New System.Drawing.Point(71, 28)
        Me.LblLines.Name = "LblLines"
        Me.LblLines.Size = New System.Drawing.Size(38, 31)
        Me.LblLines.TabIndex = 41
        Me.LblLines.Text = "LINES"
        Me.LblLines.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessId
        '
        Me.LblProcessId.AutoSize = True
        Me.LblProcessId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcessId.Location = New System.Drawing.Point(37, 0)
        Me.LblProcessId.Name = "LblProcessId"
        Me.LblProcessId.Size = New System.Drawing.Size(72, 28)
        Me.LblProcessId.TabIndex = 6
        Me.LblProcessId.Text = "PROCESS ID"
        Me.LblProcessId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessIdValue
        '
        Me.LblProcessIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIdValue.AutoSize = False
        Me.LblProcessIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProcessIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIdValue.Location = New System.Drawing.Point(116, 2)
        Me.LblProcessIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProcessIdValue.Name = "LblProcessIdValue"
        Me.LblProcessIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProcessIdValue.Size = New System.Drawing.Size(141, 24)
        Me.LblProcessIdValue.TabIndex = 39
        Me.LblProcessIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLinesValue
        '
        Me.LblLinesValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLinesValue.AutoSize = False
        Me.LblLinesValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblLinesValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLinesValue.Location = New System.Drawing.Point(116, 30)
        Me.LblLinesValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblLinesValue.Name = "LblLinesValue"
        Me.LblLinesValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblLinesValue.Size = New System.Drawing.Size(141, 25)
        Me.LblLinesValue.TabIndex = 42
        Me.LblLinesValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(338, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 9
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescriptionValue
        '
        Me.LblDescriptionValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescriptionValue.AutoSize = False
        Me.LblDescriptionValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDescriptionValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblDescriptionValue, 2)
        Me.LblDescriptionValue.Location = New System.Drawing.Point(425, 2)
        Me.LblDescriptionValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblDescriptionValue.Name = "LblDescriptionValue"
        Me.LblDescriptionValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDescriptionValue.Size = New System.Drawing.Size(395, 24)
        Me.LblDescriptionValue.TabIndex = 40
        Me.LblDescriptionValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotalTaskValue
        '
        Me.LblTotalTaskValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTotalTaskValue.AutoSize = False
        Me.LblTotalTaskValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalTaskValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalTaskValue.Location = New System.Drawing.Point(425, 30)
        Me.LblTotalTaskValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTotalTaskValue.Name = "LblTotalTaskValue"
        Me.LblTotalTaskValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalTaskValue.Size = New System.Drawing.Size(150, 25)
        Me.LblTotalTaskValue.TabIndex = 43
        Me.LblTotalTaskValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotalTask
        '
        Me.LblTotalTask.AutoSize = True
        Me.LblTotalTask.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTotalTask.Location = New System.Drawing.Point(345, 28)
        Me.LblTotalTask.Name = "LblTotalTask"
        Me.LblTotalTask.Size = New System.Drawing.Size(73, 31)
        Me.LblTotalTask.TabIndex = 44
        Me.LblTotalTask.Text = "TOTAL TASK"
        Me.LblTotalTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 32)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(564, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 6
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(131, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnSave.Visible = False
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(218, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 13
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 368)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(864, 24)
        Me.PnlFooter.TabIndex = 23
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PanelHeader
        '
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(864, 76)
        Me.PanelHeader.TabIndex = 23
        '
        'SplitterControlDalvodex1
        '
        Me.SplitterControlDalvodex1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterControlDalvodex1.Location = New System.Drawing.Point(0, 108)
        Me.SplitterControlDalvodex1.Name = "SplitterControlDalvodex1"
        Me.SplitterControlDalvodex1.CCLPanelEncabezado = Me.PanelHeader
        Me.SplitterControlDalvodex1.Size = New System.Drawing.Size(864, 12)
        Me.SplitterControlDalvodex1.TabIndex = 24
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TabControl1)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Controls.Add(Me.PnlFooter)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 392)
        Me.Panel3.TabIndex = 25
        '
        'TaskTobProcessOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SplitterControlDalvodex1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "TaskTobProcessOrdersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TaskTobProcessOrdersForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPicking.ResumeLayout(False)
        Me.PnlPickingOrders.ResumeLayout(False)
        Me.PnlPickingOrders.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
