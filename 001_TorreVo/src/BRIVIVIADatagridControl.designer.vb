Imports TorreVo.CCLDatagridControl.TipoDeCelda
Imports System.Runtime.InteropServices
Imports TorreVo.CCLDatagridControl
Partial Class CCLDatagridControl
    Inherits System.Windows.Forms.UserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CCLDatagridControl))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnBorrarFiltros = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerFiltroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblOrdenamiento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.bsDatagridControl = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsDatagridControl = New TorreVo.DatagridControlDataSet()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnEditarRegistro = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEditarCelda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MitOrdenamiento = New System.Windows.Forms.ToolStripMenuItem()
        Me.MitSeleccionarColumnas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MitCopiarFila = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsPaginacion = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnVer = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnColumnas = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOrdenamiento = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAgrupamiento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbPaginacionNumeroRegistros = New System.Windows.Forms.ToolStripComboBox()
        Me.btnActualizar = New System.Windows.Forms.ToolStripButton()
        Me.btnMoverPrimerItem = New System.Windows.Forms.ToolStripButton()
        Me.btnMoverItemPrevio = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtPaginacion = New System.Windows.Forms.ToolStripTextBox()
        Me.lblContadorPaginacion = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.btnMoverSiguienteItem = New System.Windows.Forms.ToolStripButton()
        Me.btnMoverUltimoItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAgregar = New System.Windows.Forms.ToolStripButton()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnDeshacer = New System.Windows.Forms.ToolStripButton()
        Me.btnExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGrafico = New System.Windows.Forms.ToolStripButton()
        Me.dtgControl = New TorreVo.CCLDataGridView()
        Me.pnlWaitCursor = New System.Windows.Forms.Panel()
        Me.pbBarraEspera = New System.Windows.Forms.PictureBox()
        Me.pnlAgrupamiento = New System.Windows.Forms.Panel()
        Me.ListView1 = New TorreVo.BRIVIVIAListView()
        Me.PanelMinimizar = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BackgroundWorkerList = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.bsDatagridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.bsPaginacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dtgControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWaitCursor.SuspendLayout()
        CType(Me.pbBarraEspera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAgrupamiento.SuspendLayout()
        Me.PanelMinimizar.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "18_subAccounts.gif")
        Me.ImageList1.Images.SetKeyName(1, "AddTable.bmp")
        Me.ImageList1.Images.SetKeyName(2, "BuilderDialog_movedown.bmp")
        Me.ImageList1.Images.SetKeyName(3, "BuilderDialog_movedown1.bmp")
        Me.ImageList1.Images.SetKeyName(4, "database_export2.bmp")
        Me.ImageList1.Images.SetKeyName(5, "database_import.bmp")
        Me.ImageList1.Images.SetKeyName(6, "Delete.bmp")
        Me.ImageList1.Images.SetKeyName(7, "Edit_Undo.bmp")
        Me.ImageList1.Images.SetKeyName(8, "EditInformation.bmp")
        Me.ImageList1.Images.SetKeyName(9, "EditInformation1.bmp")
        Me.ImageList1.Images.SetKeyName(10, "err_48_1.gif")
        Me.ImageList1.Images.SetKeyName(11, "Excel.jpg")
        Me.ImageList1.Images.SetKeyName(12, "excel2010.jpg")
        Me.ImageList1.Images.SetKeyName(13, "ExportToDatabase.bmp")
        Me.ImageList1.Images.SetKeyName(14, "ExportToFile.bmp")
        Me.ImageList1.Images.SetKeyName(15, "Filter2.bmp")
        Me.ImageList1.Images.SetKeyName(16, "Find.bmp")
        Me.ImageList1.Images.SetKeyName(17, "gear_1.bmp")
        Me.ImageList1.Images.SetKeyName(18, "GoToDown.bmp")
        Me.ImageList1.Images.SetKeyName(19, "GoToUp.bmp")
        Me.ImageList1.Images.SetKeyName(20, "GoToUp1.bmp")
        Me.ImageList1.Images.SetKeyName(21, "ico_16_4500.gif")
        Me.ImageList1.Images.SetKeyName(22, "ico_16_securityrole.gif")
        Me.ImageList1.Images.SetKeyName(23, "ico_18_secure.gif")
        Me.ImageList1.Images.SetKeyName(24, "ico_discount.gif")
        Me.ImageList1.Images.SetKeyName(25, "ImportFromDatabase.bmp")
        Me.ImageList1.Images.SetKeyName(26, "ImportFromFile.bmp")
        Me.ImageList1.Images.SetKeyName(27, "NewCard.bmp")
        Me.ImageList1.Images.SetKeyName(28, "NewDocument.bmp")
        Me.ImageList1.Images.SetKeyName(29, "NewWindow.bmp")
        Me.ImageList1.Images.SetKeyName(30, "NewWindow1.bmp")
        Me.ImageList1.Images.SetKeyName(31, "OK.bmp")
        Me.ImageList1.Images.SetKeyName(32, "OpenFolder.bmp")
        Me.ImageList1.Images.SetKeyName(33, "Play.bmp")
        Me.ImageList1.Images.SetKeyName(34, "RefreshDocView.bmp")
        Me.ImageList1.Images.SetKeyName(35, "Save.bmp")
        Me.ImageList1.Images.SetKeyName(36, "SaveAll.bmp")
        Me.ImageList1.Images.SetKeyName(37, "Task.bmp")
        Me.ImageList1.Images.SetKeyName(38, "writer.ico")
        Me.ImageList1.Images.SetKeyName(39, "zoomminusover.gif")
        Me.ImageList1.Images.SetKeyName(40, "zoomplusover.gif")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblTotal, Me.ToolStripDropDownButton1, Me.lblFiltro, Me.ToolStripStatusLabel2, Me.lblOrdenamiento})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 419)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1052, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel1.Text = "Total Registros:"
        '
        'lblTotal
        '
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBorrarFiltros, Me.VerFiltroToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Filter2
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripDropDownButton1.Text = "Filtro:"
        '
        'btnBorrarFiltros
        '
        Me.btnBorrarFiltros.Image = My.Resources.Resources.DeleteFilter
        Me.btnBorrarFiltros.Name = "btnBorrarFiltros"
        Me.btnBorrarFiltros.Size = New System.Drawing.Size(141, 22)
        Me.btnBorrarFiltros.Text = "Borrar Filtros"
        '
        'VerFiltroToolStripMenuItem
        '
        Me.VerFiltroToolStripMenuItem.Image = My.Resources.Resources.ico_discount
        Me.VerFiltroToolStripMenuItem.Name = "VerFiltroToolStripMenuItem"
        Me.VerFiltroToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.VerFiltroToolStripMenuItem.Text = "Ver Filtro"
        '
        'lblFiltro
        '
        Me.lblFiltro.Name = "lblFiltro"
        Me.lblFiltro.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel2.Text = "Ordenamiento:"
        '
        'lblOrdenamiento
        '
        Me.lblOrdenamiento.Name = "lblOrdenamiento"
        Me.lblOrdenamiento.Size = New System.Drawing.Size(0, 17)
        '
        'bsDatagridControl
        '
        Me.bsDatagridControl.DataMember = "Datos"
        Me.bsDatagridControl.DataSource = Me.dsDatagridControl
        '
        'dsDatagridControl
        '
        Me.dsDatagridControl.DataSetName = "DatagridControlDataSet"
        Me.dsDatagridControl.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnEditarRegistro, Me.btnEditarCelda, Me.MitOrdenamiento, Me.MitSeleccionarColumnas, Me.MitCopiarFila})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(192, 114)
        '
        'btnEditarRegistro
        '
        Me.btnEditarRegistro.Image = My.Resources.Resources.EditInformation
        Me.btnEditarRegistro.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnEditarRegistro.Name = "btnEditarRegistro"
        Me.btnEditarRegistro.Size = New System.Drawing.Size(191, 22)
        Me.btnEditarRegistro.Text = "Editar Fila"
        '
        'btnEditarCelda
        '
        Me.btnEditarCelda.Image = My.Resources.Resources.NewWindow1
        Me.btnEditarCelda.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnEditarCelda.Name = "btnEditarCelda"
        Me.btnEditarCelda.Size = New System.Drawing.Size(191, 22)
        Me.btnEditarCelda.Text = "Editar Celda"
        '
        'MitOrdenamiento
        '
        Me.MitOrdenamiento.Image = My.Resources.Resources.Filter2
        Me.MitOrdenamiento.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.MitOrdenamiento.Name = "MitOrdenamiento"
        Me.MitOrdenamiento.Size = New System.Drawing.Size(191, 22)
        Me.MitOrdenamiento.Text = "Ordenamiento"
        '
        'MitSeleccionarColumnas
        '
        Me.MitSeleccionarColumnas.Image = My.Resources.Resources.ExportToFile
        Me.MitSeleccionarColumnas.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.MitSeleccionarColumnas.Name = "MitSeleccionarColumnas"
        Me.MitSeleccionarColumnas.Size = New System.Drawing.Size(191, 22)
        Me.MitSeleccionarColumnas.Text = "Seleccionar Columnas"
        '
        'MitCopiarFila
        '
        Me.MitCopiarFila.Image = My.Resources.Resources.ico_discount
        Me.MitCopiarFila.Name = "MitCopiarFila"
        Me.MitCopiarFila.Size = New System.Drawing.Size(191, 22)
        Me.MitCopiarFila.Text = "Copiar Fila"
        Me.MitCopiarFila.Visible = False
        '
        'bsPaginacion
        '
        Me.bsPaginacion.DataMember = "paginacion"
        Me.bsPaginacion.DataSource = Me.dsDatagridControl
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.PanelMinimizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1052, 419)
        Me.Panel2.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Controls.Add(Me.dtgControl)
        Me.Panel1.Controls.Add(Me.pnlWaitCursor)
        Me.Panel1.Controls.Add(Me.pnlAgrupamiento)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1052, 407)
        Me.Panel1.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnVer, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.cmbPaginacionNumeroRegistros, Me.btnActualizar, Me.btnMoverPrimerItem, Me.btnMoverItemPrevio, Me.BindingNavigatorSeparator1, Me.txtPaginacion, Me.lblContadorPaginacion, Me.BindingNavigatorSeparator, Me.btnMoverSiguienteItem, Me.btnMoverUltimoItem, Me.BindingNavigatorSeparator2, Me.btnAgregar, Me.btnEditar, Me.btnEliminar, Me.btnDeshacer, Me.btnExportar, Me.ToolStripSeparator2, Me.btnGrafico})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1052, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnVer
        '
        Me.btnVer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.btnColumnas, Me.btnOrdenamiento, Me.btnAgrupamiento})
        Me.btnVer.Image = My.Resources.Resources.NewCard
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(53, 22)
        Me.btnVer.Text = "Ver"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'btnColumnas
        '
        Me.btnColumnas.Image = My.Resources.Resources.ExportToFile
        Me.btnColumnas.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnColumnas.Name = "btnColumnas"
        Me.btnColumnas.Size = New System.Drawing.Size(152, 22)
        Me.btnColumnas.Text = "Columnas"
        '
        'btnOrdenamiento
        '
        Me.btnOrdenamiento.Image = My.Resources.Resources.Filter2
        Me.btnOrdenamiento.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnOrdenamiento.Name = "btnOrdenamiento"
        Me.btnOrdenamiento.Size = New System.Drawing.Size(152, 22)
        Me.btnOrdenamiento.Text = "Ordenamiento"
        '
        'btnAgrupamiento
        '
        Me.btnAgrupamiento.Image = My.Resources.Resources.ico_discount
        Me.btnAgrupamiento.Name = "btnAgrupamiento"
        Me.btnAgrupamiento.Size = New System.Drawing.Size(152, 22)
        Me.btnAgrupamiento.Text = "Agrupamiento"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripLabel1.Text = "No. Registros:"
        '
        'cmbPaginacionNumeroRegistros
        '
        Me.cmbPaginacionNumeroRegistros.AutoSize = False
        Me.cmbPaginacionNumeroRegistros.Items.AddRange(New Object() {"50", "100", "Todos"})
        Me.cmbPaginacionNumeroRegistros.Name = "cmbPaginacionNumeroRegistros"
        Me.cmbPaginacionNumeroRegistros.Size = New System.Drawing.Size(80, 23)
        '
        'btnActualizar
        '
        Me.btnActualizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizar.Image = My.Resources.Resources.RefreshDocView
        Me.btnActualizar.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.RightToLeftAutoMirrorImage = True
        Me.btnActualizar.Size = New System.Drawing.Size(23, 22)
        Me.btnActualizar.Text = "Actualizar"
        Me.btnActualizar.ToolTipText = "Actualizar"
        '
        'btnMoverPrimerItem
        '
        Me.btnMoverPrimerItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoverPrimerItem.Image = CType(resources.GetObject("btnMoverPrimerItem.Image"), System.Drawing.Image)
        Me.btnMoverPrimerItem.Name = "btnMoverPrimerItem"
        Me.btnMoverPrimerItem.RightToLeftAutoMirrorImage = True
        Me.btnMoverPrimerItem.Size = New System.Drawing.Size(23, 22)
        Me.btnMoverPrimerItem.Text = "Mover primero"
        '
        'btnMoverItemPrevio
        '
        Me.btnMoverItemPrevio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoverItemPrevio.Image = CType(resources.GetObject("btnMoverItemPrevio.Image"), System.Drawing.Image)
        Me.btnMoverItemPrevio.Name = "btnMoverItemPrevio"
        Me.btnMoverItemPrevio.RightToLeftAutoMirrorImage = True
        Me.btnMoverItemPrevio.Size = New System.Drawing.Size(23, 22)
        Me.btnMoverItemPrevio.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'txtPaginacion
        '
        Me.txtPaginacion.AccessibleName = "Posición"
        Me.txtPaginacion.AutoSize = False
        Me.txtPaginacion.BackColor = System.Drawing.Color.White
        Me.txtPaginacion.Name = "txtPaginacion"
        Me.txtPaginacion.ReadOnly = True
        Me.txtPaginacion.Size = New System.Drawing.Size(70, 23)
        Me.txtPaginacion.Text = "0"
        Me.txtPaginacion.ToolTipText = "Posición actual"
        '
        'lblContadorPaginacion
        '
        Me.lblContadorPaginacion.Name = "lblContadorPaginacion"
        Me.lblContadorPaginacion.Size = New System.Drawing.Size(37, 22)
        Me.lblContadorPaginacion.Text = "de {0}"
        Me.lblContadorPaginacion.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'btnMoverSiguienteItem
        '
        Me.btnMoverSiguienteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoverSiguienteItem.Image = CType(resources.GetObject("btnMoverSiguienteItem.Image"), System.Drawing.Image)
        Me.btnMoverSiguienteItem.Name = "btnMoverSiguienteItem"
        Me.btnMoverSiguienteItem.RightToLeftAutoMirrorImage = True
        Me.btnMoverSiguienteItem.Size = New System.Drawing.Size(23, 22)
        Me.btnMoverSiguienteItem.Text = "Mover siguiente"
        '
        'btnMoverUltimoItem
        '
        Me.btnMoverUltimoItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoverUltimoItem.Image = CType(resources.GetObject("btnMoverUltimoItem.Image"), System.Drawing.Image)
        Me.btnMoverUltimoItem.Name = "btnMoverUltimoItem"
        Me.btnMoverUltimoItem.RightToLeftAutoMirrorImage = True
        Me.btnMoverUltimoItem.Size = New System.Drawing.Size(23, 22)
        Me.btnMoverUltimoItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnAgregar
        '
        Me.btnAgregar.CheckOnClick = True
        Me.btnAgregar.Image = My.Resources.Resources.NewDocument
        Me.btnAgregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(69, 22)
        Me.btnAgregar.Text = "Agregar"
        '
        'btnEditar
        '
        Me.btnEditar.Image = My.Resources.Resources.EditInformation
        Me.btnEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(57, 22)
        Me.btnEditar.Text = "Editar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = My.Resources.Resources.Delete
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(70, 22)
        Me.btnEliminar.Text = "Eliminar"
        '
        'btnDeshacer
        '
        Me.btnDeshacer.Image = My.Resources.Resources.Edit_Undo
        Me.btnDeshacer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeshacer.Name = "btnDeshacer"
        Me.btnDeshacer.Size = New System.Drawing.Size(75, 22)
        Me.btnDeshacer.Text = "Deshacer"
        Me.btnDeshacer.Visible = False
        '
        'btnExportar
        '
        Me.btnExportar.Image = My.Resources.Resources.ExportToFile
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(79, 22)
        Me.btnExportar.Text = "Exportar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnGrafico
        '
        Me.btnGrafico.Image = CType(resources.GetObject("btnGrafico.Image"), System.Drawing.Image)
        Me.btnGrafico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGrafico.Name = "btnGrafico"
        Me.btnGrafico.Size = New System.Drawing.Size(65, 22)
        Me.btnGrafico.Text = "Gráfico"
        '
        'dtgControl
        '
        Me.dtgControl.AgregandoFilaNueva = False
        Me.dtgControl.AllowUserToAddRows = False
        Me.dtgControl.AllowUserToDeleteRows = False
        Me.dtgControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgControl.AutoGenerateColumns = False
        Me.dtgControl.AvanzaConEnter = True
        Me.dtgControl.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dtgControl.BindingSource = Me.bsDatagridControl
        Me.dtgControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgControl.CambiandoPosicionCelda = False
        Me.dtgControl.CancelarCambiosConfrimadosFilaNueva = False
        Me.dtgControl.Cargando = True
        Me.dtgControl.BRIVIVIACeldaConErrorEnAdicionar = False
        Me.dtgControl.CCLContexto = Nothing
        Me.dtgControl.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.EntityFramework
        Me.dtgControl.CeldaActual = Nothing
        Me.dtgControl.CeldaAnterior = Nothing
        Me.dtgControl.CeldaConError = False
        Me.dtgControl.ColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.dtgControl.ColorGrillaSoloLectura = System.Drawing.Color.White
        Me.dtgControl.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgControl.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dtgControl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgControl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dtgControl.DataSource = Me.bsDatagridControl
        Me.dtgControl.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dtgControl.GridColor = System.Drawing.SystemColors.InactiveCaption
        Me.dtgControl.Location = New System.Drawing.Point(0, 25)
        Me.dtgControl.MensajeError = ""
        Me.dtgControl.MultiSelect = False
        Me.dtgControl.Name = "dtgControl"
        Me.dtgControl.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.dtgControl.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgControl.Size = New System.Drawing.Size(1052, 382)
        Me.dtgControl.TabIndex = 1
        Me.dtgControl.ValidaDatosPorCelda = True
        Me.dtgControl.ValidaDatosPorFila = True
        '
        'pnlWaitCursor
        '
        Me.pnlWaitCursor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWaitCursor.BackColor = System.Drawing.Color.White
        Me.pnlWaitCursor.Controls.Add(Me.pbBarraEspera)
        Me.pnlWaitCursor.Location = New System.Drawing.Point(0, 27)
        Me.pnlWaitCursor.Name = "pnlWaitCursor"
        Me.pnlWaitCursor.Size = New System.Drawing.Size(1052, 380)
        Me.pnlWaitCursor.TabIndex = 3
        '
        'pbBarraEspera
        '
        Me.pbBarraEspera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbBarraEspera.Image = CType(resources.GetObject("pbBarraEspera.Image"), System.Drawing.Image)
        Me.pbBarraEspera.Location = New System.Drawing.Point(0, 0)
        Me.pbBarraEspera.Name = "pbBarraEspera"
        Me.pbBarraEspera.Size = New System.Drawing.Size(1052, 380)
        Me.pbBarraEspera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbBarraEspera.TabIndex = 7
        Me.pbBarraEspera.TabStop = False
        Me.pbBarraEspera.Visible = False
        '
        'pnlAgrupamiento
        '
        Me.pnlAgrupamiento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAgrupamiento.AutoScroll = True
        Me.pnlAgrupamiento.Controls.Add(Me.ListView1)
        Me.pnlAgrupamiento.Location = New System.Drawing.Point(0, 25)
        Me.pnlAgrupamiento.Name = "pnlAgrupamiento"
        Me.pnlAgrupamiento.Size = New System.Drawing.Size(1052, 382)
        Me.pnlAgrupamiento.TabIndex = 8
        Me.pnlAgrupamiento.Visible = False
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.Size = New System.Drawing.Size(1052, 382)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 8
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'PanelMinimizar
        '
        Me.PanelMinimizar.BackColor = System.Drawing.Color.Transparent
        Me.PanelMinimizar.Controls.Add(Me.Panel12)
        Me.PanelMinimizar.Controls.Add(Me.Panel11)
        Me.PanelMinimizar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMinimizar.Location = New System.Drawing.Point(0, 0)
        Me.PanelMinimizar.Name = "PanelMinimizar"
        Me.PanelMinimizar.Size = New System.Drawing.Size(1052, 12)
        Me.PanelMinimizar.TabIndex = 15
        Me.PanelMinimizar.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Silver
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(0, 11)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1027, 1)
        Me.Panel12.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnMinimizar)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(1027, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(25, 12)
        Me.Panel11.TabIndex = 0
        '
        'btnMinimizar
        '
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMinimizar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMinimizar.ImageKey = "bullet_arrow_up.png"
        Me.btnMinimizar.ImageList = Me.ImageList2
        Me.btnMinimizar.Location = New System.Drawing.Point(0, 0)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 12)
        Me.btnMinimizar.TabIndex = 8
        Me.btnMinimizar.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "01_refresh.png")
        Me.ImageList2.Images.SetKeyName(1, "bullet_arrow_down.png")
        Me.ImageList2.Images.SetKeyName(2, "bullet_arrow_up.png")
        Me.ImageList2.Images.SetKeyName(3, "stock_standard_filter.png")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(190, 145)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BackgroundWorkerList
        '
        Me.BackgroundWorkerList.WorkerReportsProgress = True
        Me.BackgroundWorkerList.WorkerSupportsCancellation = True
        '
        'CCLDatagridControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "CCLDatagridControl"
        Me.Size = New System.Drawing.Size(1052, 441)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.bsDatagridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.bsPaginacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dtgControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWaitCursor.ResumeLayout(False)
        CType(Me.pbBarraEspera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAgrupamiento.ResumeLayout(False)
        Me.PanelMinimizar.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
