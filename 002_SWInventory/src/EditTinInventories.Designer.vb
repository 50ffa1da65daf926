Partial Class EditTinInventories
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTinInventories))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdicionarGrupoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.G1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDenominacion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEstado = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtConteos = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.BtnCerrarSinAjustar = New System.Windows.Forms.Button()
        Me.BtnCerrarYAjustar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ImageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListLarge2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerTareasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SeleccionarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitarSeleccionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegistrarConteoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarConteosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripOT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMStripOTsRefresh = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ActualizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DataGridViewConteos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.FiltrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmbUsuarioConteos = New System.Windows.Forms.ToolStripComboBox()
        Me.DiferenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMC2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMC3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMC4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMC5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConteosNulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdenesActivasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripGenerarReconteos = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSButtonActualizarResultados = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridViewEtqPendientes = New System.Windows.Forms.DataGridView()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.TxtPIRS = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtOTRS = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.BtnFiltrarResultados = New System.Windows.Forms.Button()
        Me.TxtPisoRS = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtMdRS = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtFlRS = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtRefRS = New System.Windows.Forms.TextBox()
        Me.TxtPaletaRS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PanelUsuariosTareas = New System.Windows.Forms.Panel()
        Me.ListViewGruposC1 = New System.Windows.Forms.ListView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PanelTareas = New System.Windows.Forms.Panel()
        Me.ListViewSubTareasC1 = New System.Windows.Forms.ListView()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.BtnRefrestOts = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtConteoS1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.PanelUbcSeleccionadas = New System.Windows.Forms.Panel()
        Me.ListViewUbicacionesSt = New System.Windows.Forms.ListView()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDepthDst = New System.Windows.Forms.TextBox()
        Me.TxtPairOddDst = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtPlatformsDst = New System.Windows.Forms.TextBox()
        Me.TlyPlatformsDst = New System.Windows.Forms.Label()
        Me.TxtHeightDst = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtColumnDst = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LblStatusUbSel = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelUbcPendientes = New System.Windows.Forms.Panel()
        Me.LsVwLocation = New System.Windows.Forms.ListView()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblFilterResults = New System.Windows.Forms.Label()
        Me.CmbFilterResults = New System.Windows.Forms.ComboBox()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TxtDepthSrc = New System.Windows.Forms.TextBox()
        Me.LblDepthSrc = New System.Windows.Forms.Label()
        Me.TxtPairOddSrc = New System.Windows.Forms.TextBox()
        Me.LblPairOddSrc = New System.Windows.Forms.Label()
        Me.TxtPlatformSrc = New System.Windows.Forms.TextBox()
        Me.LblPlatformsSrc = New System.Windows.Forms.Label()
        Me.TxtHeightSrc = New System.Windows.Forms.TextBox()
        Me.LblHeightSrc = New System.Windows.Forms.Label()
        Me.TxtColumnSrc = New System.Windows.Forms.TextBox()
        Me.LblColumnSrc = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LblStatusUbAlm = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControlDetalle = New System.Windows.Forms.TabControl()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TxtConteos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStripOT.SuspendLayout()
        Me.CMStripOTsRefresh.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DataGridViewConteos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridViewEtqPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelUsuariosTareas.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.PanelTareas.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.TxtConteoS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.PanelUbcSeleccionadas.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.PanelUbcPendientes.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.TabControlDetalle.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdicionarGrupoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 26)
        '
        'AdicionarGrupoToolStripMenuItem
        '
        Me.AdicionarGrupoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.G1ToolStripMenuItem})
        Me.AdicionarGrupoToolStripMenuItem.Name = "AdicionarGrupoToolStripMenuItem"
        Me.AdicionarGrupoToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AdicionarGrupoToolStripMenuItem.Text = "Adicionar Usuario"
        '
        'G1ToolStripMenuItem
        '
        Me.G1ToolStripMenuItem.Name = "G1ToolStripMenuItem"
        Me.G1ToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.G1ToolStripMenuItem.Text = "G1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(884, 87)
        Me.Panel2.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(1, 36)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Size = New System.Drawing.Size(882, 50)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 139.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 290.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDenominacion, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbEstado, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtConteos, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 14)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(880, 33)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DESCRIPTION"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDenominacion
        '
        Me.TxtDenominacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDenominacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDenominacion.Location = New System.Drawing.Point(110, 3)
        Me.TxtDenominacion.Name = "TxtDenominacion"
        Me.TxtDenominacion.Size = New System.Drawing.Size(125, 20)
        Me.TxtDenominacion.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(507, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 33)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "COUNTS QTY"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbEstado
        '
        Me.CmbEstado.Enabled = False
        Me.CmbEstado.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Location = New System.Drawing.Point(326, 3)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.Size = New System.Drawing.Size(133, 21)
        Me.CmbEstado.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(241, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 33)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "STATE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtConteos
        '
        Me.TxtConteos.Location = New System.Drawing.Point(593, 3)
        Me.TxtConteos.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtConteos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtConteos.Name = "TxtConteos"
        Me.TxtConteos.Size = New System.Drawing.Size(36, 20)
        Me.TxtConteos.TabIndex = 2
        Me.TxtConteos.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel21)
        Me.Panel3.Controls.Add(Me.LblTitle)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(882, 35)
        Me.Panel3.TabIndex = 6
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.BtnCerrarSinAjustar)
        Me.Panel21.Controls.Add(Me.BtnCerrarYAjustar)
        Me.Panel21.Controls.Add(Me.BtnGuardar)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel21.Location = New System.Drawing.Point(418, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(464, 35)
        Me.Panel21.TabIndex = 52
        '
        'BtnCerrarSinAjustar
        '
        Me.BtnCerrarSinAjustar.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCerrarSinAjustar.Location = New System.Drawing.Point(179, 0)
        Me.BtnCerrarSinAjustar.Name = "BtnCerrarSinAjustar"
        Me.BtnCerrarSinAjustar.Size = New System.Drawing.Size(107, 35)
        Me.BtnCerrarSinAjustar.TabIndex = 61
        Me.BtnCerrarSinAjustar.Text = "Cerrar sin ajustar"
        Me.BtnCerrarSinAjustar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCerrarSinAjustar.UseVisualStyleBackColor = True
        Me.BtnCerrarSinAjustar.Visible = False
        '
        'BtnCerrarYAjustar
        '
        Me.BtnCerrarYAjustar.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCerrarYAjustar.Location = New System.Drawing.Point(286, 0)
        Me.BtnCerrarYAjustar.Name = "BtnCerrarYAjustar"
        Me.BtnCerrarYAjustar.Size = New System.Drawing.Size(98, 35)
        Me.BtnCerrarYAjustar.TabIndex = 60
        Me.BtnCerrarYAjustar.Text = "Cerrar y Ajustar"
        Me.BtnCerrarYAjustar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGuardar.Image = CType(resources.GetObject("BtnGuardar.Image"), System.Drawing.Image)
        Me.BtnGuardar.Location = New System.Drawing.Point(384, 0)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(80, 35)
        Me.BtnGuardar.TabIndex = 50
        Me.BtnGuardar.Text = "SAVE"
        Me.BtnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnGuardar.Visible = False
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
        'ImageListLarge
        '
        Me.ImageListLarge.ImageStream = CType(resources.GetObject("ImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListLarge.Images.SetKeyName(0, "Document_ena.png")
        Me.ImageListLarge.Images.SetKeyName(1, "DocumentAlert_ena.png")
        Me.ImageListLarge.Images.SetKeyName(2, "DocumentCheck_ena.png")
        '
        'ImageListLarge2
        '
        Me.ImageListLarge2.ImageStream = CType(resources.GetObject("ImageListLarge2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListLarge2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListLarge2.Images.SetKeyName(0, "Wood1_ena.png")
        Me.ImageListLarge2.Images.SetKeyName(1, "Wood1Alert_ena.png")
        Me.ImageListLarge2.Images.SetKeyName(2, "Wood1Check_ena.png")
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerTareasToolStripMenuItem, Me.ToolStripMenuItem4, Me.SeleccionarToolStripMenuItem, Me.QuitarSeleccionToolStripMenuItem, Me.ToolStripMenuItem3, Me.RegistrarConteoToolStripMenuItem, Me.EliminarConteosToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(163, 126)
        '
        'VerTareasToolStripMenuItem
        '
        Me.VerTareasToolStripMenuItem.Name = "VerTareasToolStripMenuItem"
        Me.VerTareasToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.VerTareasToolStripMenuItem.Text = "Ver Tareas"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(159, 6)
        '
        'SeleccionarToolStripMenuItem
        '
        Me.SeleccionarToolStripMenuItem.Name = "SeleccionarToolStripMenuItem"
        Me.SeleccionarToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SeleccionarToolStripMenuItem.Text = "Seleccionar"
        '
        'QuitarSeleccionToolStripMenuItem
        '
        Me.QuitarSeleccionToolStripMenuItem.Name = "QuitarSeleccionToolStripMenuItem"
        Me.QuitarSeleccionToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.QuitarSeleccionToolStripMenuItem.Text = "Quitar seleccion"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        '
        'RegistrarConteoToolStripMenuItem
        '
        Me.RegistrarConteoToolStripMenuItem.Name = "RegistrarConteoToolStripMenuItem"
        Me.RegistrarConteoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RegistrarConteoToolStripMenuItem.Text = "Registrar Conteo"
        '
        'EliminarConteosToolStripMenuItem
        '
        Me.EliminarConteosToolStripMenuItem.Name = "EliminarConteosToolStripMenuItem"
        Me.EliminarConteosToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EliminarConteosToolStripMenuItem.Text = "Eliminar Conteo"
        '
        'ContextMenuStripOT
        '
        Me.ContextMenuStripOT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdenarToolStripMenuItem, Me.ActivarToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.ToolStripMenuItem2, Me.EliminarToolStripMenuItem})
        Me.ContextMenuStripOT.Name = "ContextMenuStripOT"
        Me.ContextMenuStripOT.Size = New System.Drawing.Size(121, 98)
        '
        'OrdenarToolStripMenuItem
        '
        Me.OrdenarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColumnasToolStripMenuItem, Me.AlturasToolStripMenuItem})
        Me.OrdenarToolStripMenuItem.Name = "OrdenarToolStripMenuItem"
        Me.OrdenarToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.OrdenarToolStripMenuItem.Text = "Ordenar"
        '
        'ColumnasToolStripMenuItem
        '
        Me.ColumnasToolStripMenuItem.Name = "ColumnasToolStripMenuItem"
        Me.ColumnasToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ColumnasToolStripMenuItem.Text = "Columnas"
        '
        'AlturasToolStripMenuItem
        '
        Me.AlturasToolStripMenuItem.Name = "AlturasToolStripMenuItem"
        Me.AlturasToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.AlturasToolStripMenuItem.Text = "Alturas"
        '
        'ActivarToolStripMenuItem
        '
        Me.ActivarToolStripMenuItem.Name = "ActivarToolStripMenuItem"
        Me.ActivarToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ActivarToolStripMenuItem.Text = "Activar"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(117, 6)
        '
        'EliminarToolStripMenuItem
        '
        Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
        Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.EliminarToolStripMenuItem.Text = "Eliminar"
        '
        'CMStripOTsRefresh
        '
        Me.CMStripOTsRefresh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActualizarToolStripMenuItem})
        Me.CMStripOTsRefresh.Name = "CMStripOTsRefresh"
        Me.CMStripOTsRefresh.Size = New System.Drawing.Size(127, 26)
        '
        'ActualizarToolStripMenuItem
        '
        Me.ActualizarToolStripMenuItem.Name = "ActualizarToolStripMenuItem"
        Me.ActualizarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ActualizarToolStripMenuItem.Text = "Actualizar"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(876, 449)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Indicadores"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel23)
        Me.TabPage4.Controls.Add(Me.Panel22)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(876, 449)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Resultados"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.SplitContainer4)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(0, 32)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(876, 417)
        Me.Panel23.TabIndex = 4
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel6)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ToolStrip3)
        Me.SplitContainer4.Panel1.Controls.Add(Me.StatusStrip1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.DataGridViewEtqPendientes)
        Me.SplitContainer4.Panel2.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer4.Size = New System.Drawing.Size(876, 417)
        Me.SplitContainer4.SplitterDistance = 258
        Me.SplitContainer4.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.DataGridViewConteos)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 25)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(876, 211)
        Me.Panel6.TabIndex = 11
        '
        'DataGridViewConteos
        '
        Me.DataGridViewConteos.AllowUserToAddRows = False
        Me.DataGridViewConteos.AllowUserToDeleteRows = False
        Me.DataGridViewConteos.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewConteos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewConteos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewConteos.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewConteos.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewConteos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewConteos.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewConteos.Name = "DataGridViewConteos"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewConteos.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewConteos.Size = New System.Drawing.Size(876, 211)
        Me.DataGridViewConteos.TabIndex = 3
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.ToolStripSeparator2, Me.ToolStripGenerarReconteos, Me.ToolStripSeparator1, Me.TSButtonActualizarResultados, Me.ToolStripButton1})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(876, 25)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FiltrarToolStripMenuItem, Me.DiferenciasToolStripMenuItem, Me.ConteosNulosToolStripMenuItem, Me.OrdenesActivasToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripSplitButton1.Text = "Ver"
        '
        'FiltrarToolStripMenuItem
        '
        Me.FiltrarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmbUsuarioConteos})
        Me.FiltrarToolStripMenuItem.Name = "FiltrarToolStripMenuItem"
        Me.FiltrarToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FiltrarToolStripMenuItem.Text = "Conteos Usuario"
        '
        'CmbUsuarioConteos
        '
        Me.CmbUsuarioConteos.Name = "CmbUsuarioConteos"
        Me.CmbUsuarioConteos.Size = New System.Drawing.Size(121, 23)
        '
        'DiferenciasToolStripMenuItem
        '
        Me.DiferenciasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TodosToolStripMenuItem, Me.ToolStripMenuItem1, Me.TSMC2, Me.TSMC3, Me.TSMC4, Me.TSMC5})
        Me.DiferenciasToolStripMenuItem.Name = "DiferenciasToolStripMenuItem"
        Me.DiferenciasToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DiferenciasToolStripMenuItem.Text = "Reconteos"
        '
        'TodosToolStripMenuItem
        '
        Me.TodosToolStripMenuItem.Name = "TodosToolStripMenuItem"
        Me.TodosToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TodosToolStripMenuItem.Text = "<< Todos >>"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(142, 6)
        '
        'TSMC2
        '
        Me.TSMC2.Name = "TSMC2"
        Me.TSMC2.Size = New System.Drawing.Size(145, 22)
        Me.TSMC2.Text = "Conteo 2"
        '
        'TSMC3
        '
        Me.TSMC3.Name = "TSMC3"
        Me.TSMC3.Size = New System.Drawing.Size(145, 22)
        Me.TSMC3.Text = "Conteo 3"
        '
        'TSMC4
        '
        Me.TSMC4.Name = "TSMC4"
        Me.TSMC4.Size = New System.Drawing.Size(145, 22)
        Me.TSMC4.Text = "Conteo 4"
        '
        'TSMC5
        '
        Me.TSMC5.Name = "TSMC5"
        Me.TSMC5.Size = New System.Drawing.Size(145, 22)
        Me.TSMC5.Text = "Conteo 5"
        '
        'ConteosNulosToolStripMenuItem
        '
        Me.ConteosNulosToolStripMenuItem.Checked = True
        Me.ConteosNulosToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ConteosNulosToolStripMenuItem.Name = "ConteosNulosToolStripMenuItem"
        Me.ConteosNulosToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ConteosNulosToolStripMenuItem.Text = "Conteos Nulos"
        '
        'OrdenesActivasToolStripMenuItem
        '
        Me.OrdenesActivasToolStripMenuItem.Name = "OrdenesActivasToolStripMenuItem"
        Me.OrdenesActivasToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OrdenesActivasToolStripMenuItem.Text = "Ordenes Activas"
        Me.OrdenesActivasToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripGenerarReconteos
        '
        Me.ToolStripGenerarReconteos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripGenerarReconteos.Image = CType(resources.GetObject("ToolStripGenerarReconteos.Image"), System.Drawing.Image)
        Me.ToolStripGenerarReconteos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripGenerarReconteos.Name = "ToolStripGenerarReconteos"
        Me.ToolStripGenerarReconteos.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripGenerarReconteos.Text = "Generar Reconteo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSButtonActualizarResultados
        '
        Me.TSButtonActualizarResultados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSButtonActualizarResultados.Image = CType(resources.GetObject("TSButtonActualizarResultados.Image"), System.Drawing.Image)
        Me.TSButtonActualizarResultados.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSButtonActualizarResultados.Name = "TSButtonActualizarResultados"
        Me.TSButtonActualizarResultados.Size = New System.Drawing.Size(63, 22)
        Me.TSButtonActualizarResultados.Text = "Actualizar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripButton1.Text = "Imprimir"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 236)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(876, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LblStatus
        '
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(32, 17)
        Me.LblStatus.Text = "Listo"
        '
        'DataGridViewEtqPendientes
        '
        Me.DataGridViewEtqPendientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewEtqPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewEtqPendientes.Location = New System.Drawing.Point(0, 23)
        Me.DataGridViewEtqPendientes.Name = "DataGridViewEtqPendientes"
        Me.DataGridViewEtqPendientes.Size = New System.Drawing.Size(876, 110)
        Me.DataGridViewEtqPendientes.TabIndex = 12
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 133)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(876, 22)
        Me.StatusStrip2.TabIndex = 11
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel1.Text = "Listo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(876, 23)
        Me.Panel1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(876, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripLabel1.Text = "Lista de etiquetas pendientes"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.TxtPIRS)
        Me.Panel22.Controls.Add(Me.Label26)
        Me.Panel22.Controls.Add(Me.TxtOTRS)
        Me.Panel22.Controls.Add(Me.Label23)
        Me.Panel22.Controls.Add(Me.BtnFiltrarResultados)
        Me.Panel22.Controls.Add(Me.TxtPisoRS)
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.TxtMdRS)
        Me.Panel22.Controls.Add(Me.Label21)
        Me.Panel22.Controls.Add(Me.TxtFlRS)
        Me.Panel22.Controls.Add(Me.Label20)
        Me.Panel22.Controls.Add(Me.Label19)
        Me.Panel22.Controls.Add(Me.TxtRefRS)
        Me.Panel22.Controls.Add(Me.TxtPaletaRS)
        Me.Panel22.Controls.Add(Me.Label3)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(876, 32)
        Me.Panel22.TabIndex = 3
        '
        'TxtPIRS
        '
        Me.TxtPIRS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPIRS.Location = New System.Drawing.Point(590, 6)
        Me.TxtPIRS.Name = "TxtPIRS"
        Me.TxtPIRS.Size = New System.Drawing.Size(23, 20)
        Me.TxtPIRS.TabIndex = 14
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(563, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "P/I:"
        '
        'TxtOTRS
        '
        Me.TxtOTRS.Location = New System.Drawing.Point(39, 6)
        Me.TxtOTRS.Name = "TxtOTRS"
        Me.TxtOTRS.Size = New System.Drawing.Size(53, 20)
        Me.TxtOTRS.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "OT:"
        '
        'BtnFiltrarResultados
        '
        Me.BtnFiltrarResultados.Location = New System.Drawing.Point(694, 5)
        Me.BtnFiltrarResultados.Name = "BtnFiltrarResultados"
        Me.BtnFiltrarResultados.Size = New System.Drawing.Size(75, 21)
        Me.BtnFiltrarResultados.TabIndex = 10
        Me.BtnFiltrarResultados.Text = "Buscar"
        Me.BtnFiltrarResultados.UseVisualStyleBackColor = True
        '
        'TxtPisoRS
        '
        Me.TxtPisoRS.Location = New System.Drawing.Point(658, 6)
        Me.TxtPisoRS.Name = "TxtPisoRS"
        Me.TxtPisoRS.Size = New System.Drawing.Size(30, 20)
        Me.TxtPisoRS.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(620, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 13)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Altura:"
        '
        'TxtMdRS
        '
        Me.TxtMdRS.Location = New System.Drawing.Point(528, 6)
        Me.TxtMdRS.Name = "TxtMdRS"
        Me.TxtMdRS.Size = New System.Drawing.Size(30, 20)
        Me.TxtMdRS.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(475, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Columna:"
        '
        'TxtFlRS
        '
        Me.TxtFlRS.Location = New System.Drawing.Point(437, 6)
        Me.TxtFlRS.Name = "TxtFlRS"
        Me.TxtFlRS.Size = New System.Drawing.Size(30, 20)
        Me.TxtFlRS.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(395, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Pasillo:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(234, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Referencia:"
        '
        'TxtRefRS
        '
        Me.TxtRefRS.Location = New System.Drawing.Point(302, 6)
        Me.TxtRefRS.Name = "TxtRefRS"
        Me.TxtRefRS.Size = New System.Drawing.Size(87, 20)
        Me.TxtRefRS.TabIndex = 2
        '
        'TxtPaletaRS
        '
        Me.TxtPaletaRS.Location = New System.Drawing.Point(144, 6)
        Me.TxtPaletaRS.Name = "TxtPaletaRS"
        Me.TxtPaletaRS.Size = New System.Drawing.Size(84, 20)
        Me.TxtPaletaRS.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(98, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Etiqueta:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(876, 449)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ordenes de Inventario"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelUsuariosTareas)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(876, 449)
        Me.SplitContainer1.SplitterDistance = 78
        Me.SplitContainer1.TabIndex = 0
        '
        'PanelUsuariosTareas
        '
        Me.PanelUsuariosTareas.Controls.Add(Me.ListViewGruposC1)
        Me.PanelUsuariosTareas.Controls.Add(Me.Panel10)
        Me.PanelUsuariosTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUsuariosTareas.Location = New System.Drawing.Point(0, 0)
        Me.PanelUsuariosTareas.Name = "PanelUsuariosTareas"
        Me.PanelUsuariosTareas.Size = New System.Drawing.Size(78, 449)
        Me.PanelUsuariosTareas.TabIndex = 3
        '
        'ListViewGruposC1
        '
        Me.ListViewGruposC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewGruposC1.Location = New System.Drawing.Point(0, 20)
        Me.ListViewGruposC1.Name = "ListViewGruposC1"
        Me.ListViewGruposC1.Size = New System.Drawing.Size(78, 429)
        Me.ListViewGruposC1.TabIndex = 2
        Me.ListViewGruposC1.UseCompatibleStateImageBehavior = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(78, 20)
        Me.Panel10.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Usuarios"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.PanelTareas)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(794, 449)
        Me.SplitContainer2.SplitterDistance = 111
        Me.SplitContainer2.TabIndex = 0
        '
        'PanelTareas
        '
        Me.PanelTareas.Controls.Add(Me.ListViewSubTareasC1)
        Me.PanelTareas.Controls.Add(Me.Panel11)
        Me.PanelTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTareas.Location = New System.Drawing.Point(0, 0)
        Me.PanelTareas.Name = "PanelTareas"
        Me.PanelTareas.Size = New System.Drawing.Size(794, 111)
        Me.PanelTareas.TabIndex = 4
        '
        'ListViewSubTareasC1
        '
        Me.ListViewSubTareasC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewSubTareasC1.LargeImageList = Me.ImageListLarge
        Me.ListViewSubTareasC1.Location = New System.Drawing.Point(0, 20)
        Me.ListViewSubTareasC1.MultiSelect = False
        Me.ListViewSubTareasC1.Name = "ListViewSubTareasC1"
        Me.ListViewSubTareasC1.Size = New System.Drawing.Size(794, 91)
        Me.ListViewSubTareasC1.TabIndex = 2
        Me.ListViewSubTareasC1.UseCompatibleStateImageBehavior = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.BtnRefrestOts)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Controls.Add(Me.TxtConteoS1)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(794, 20)
        Me.Panel11.TabIndex = 1
        '
        'BtnRefrestOts
        '
        Me.BtnRefrestOts.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefrestOts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRefrestOts.Image = CType(resources.GetObject("BtnRefrestOts.Image"), System.Drawing.Image)
        Me.BtnRefrestOts.Location = New System.Drawing.Point(690, 0)
        Me.BtnRefrestOts.Name = "BtnRefrestOts"
        Me.BtnRefrestOts.Size = New System.Drawing.Size(24, 20)
        Me.BtnRefrestOts.TabIndex = 5
        Me.BtnRefrestOts.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Location = New System.Drawing.Point(714, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Conteo:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtConteoS1
        '
        Me.TxtConteoS1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtConteoS1.Location = New System.Drawing.Point(758, 0)
        Me.TxtConteoS1.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtConteoS1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtConteoS1.Name = "TxtConteoS1"
        Me.TxtConteoS1.Size = New System.Drawing.Size(36, 20)
        Me.TxtConteoS1.TabIndex = 3
        Me.TxtConteoS1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Ordenes de inventario"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.PanelUbcSeleccionadas)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.PanelUbcPendientes)
        Me.SplitContainer3.Size = New System.Drawing.Size(794, 334)
        Me.SplitContainer3.SplitterDistance = 390
        Me.SplitContainer3.TabIndex = 0
        '
        'PanelUbcSeleccionadas
        '
        Me.PanelUbcSeleccionadas.Controls.Add(Me.ListViewUbicacionesSt)
        Me.PanelUbcSeleccionadas.Controls.Add(Me.Panel20)
        Me.PanelUbcSeleccionadas.Controls.Add(Me.Panel16)
        Me.PanelUbcSeleccionadas.Controls.Add(Me.Panel24)
        Me.PanelUbcSeleccionadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUbcSeleccionadas.Location = New System.Drawing.Point(0, 0)
        Me.PanelUbcSeleccionadas.Name = "PanelUbcSeleccionadas"
        Me.PanelUbcSeleccionadas.Size = New System.Drawing.Size(390, 334)
        Me.PanelUbcSeleccionadas.TabIndex = 8
        '
        'ListViewUbicacionesSt
        '
        Me.ListViewUbicacionesSt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewUbicacionesSt.LargeImageList = Me.ImageListLarge2
        Me.ListViewUbicacionesSt.Location = New System.Drawing.Point(0, 97)
        Me.ListViewUbicacionesSt.Name = "ListViewUbicacionesSt"
        Me.ListViewUbicacionesSt.Size = New System.Drawing.Size(390, 217)
        Me.ListViewUbicacionesSt.TabIndex = 9
        Me.ListViewUbicacionesSt.UseCompatibleStateImageBehavior = False
        Me.ListViewUbicacionesSt.View = System.Windows.Forms.View.SmallIcon
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label4)
        Me.Panel20.Controls.Add(Me.TxtDepthDst)
        Me.Panel20.Controls.Add(Me.TxtPairOddDst)
        Me.Panel20.Controls.Add(Me.Label24)
        Me.Panel20.Controls.Add(Me.TxtPlatformsDst)
        Me.Panel20.Controls.Add(Me.TlyPlatformsDst)
        Me.Panel20.Controls.Add(Me.TxtHeightDst)
        Me.Panel20.Controls.Add(Me.Label16)
        Me.Panel20.Controls.Add(Me.TxtColumnDst)
        Me.Panel20.Controls.Add(Me.Label17)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 20)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(390, 77)
        Me.Panel20.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "DEPTH"
        '
        'TxtDepthDst
        '
        Me.TxtDepthDst.Location = New System.Drawing.Point(229, 23)
        Me.TxtDepthDst.Name = "TxtDepthDst"
        Me.TxtDepthDst.Size = New System.Drawing.Size(64, 20)
        Me.TxtDepthDst.TabIndex = 8
        '
        'TxtPairOddDst
        '
        Me.TxtPairOddDst.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPairOddDst.Location = New System.Drawing.Point(360, 2)
        Me.TxtPairOddDst.Name = "TxtPairOddDst"
        Me.TxtPairOddDst.Size = New System.Drawing.Size(23, 20)
        Me.TxtPairOddDst.TabIndex = 7
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(333, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(27, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "P/O"
        '
        'TxtPlatformsDst
        '
        Me.TxtPlatformsDst.Location = New System.Drawing.Point(69, 1)
        Me.TxtPlatformsDst.Name = "TxtPlatformsDst"
        Me.TxtPlatformsDst.Size = New System.Drawing.Size(82, 20)
        Me.TxtPlatformsDst.TabIndex = 5
        '
        'TlyPlatformsDst
        '
        Me.TlyPlatformsDst.AutoSize = True
        Me.TlyPlatformsDst.Location = New System.Drawing.Point(3, 4)
        Me.TlyPlatformsDst.Name = "TlyPlatformsDst"
        Me.TlyPlatformsDst.Size = New System.Drawing.Size(65, 13)
        Me.TlyPlatformsDst.TabIndex = 4
        Me.TlyPlatformsDst.Text = "PLATFORM"
        '
        'TxtHeightDst
        '
        Me.TxtHeightDst.Location = New System.Drawing.Point(69, 23)
        Me.TxtHeightDst.Name = "TxtHeightDst"
        Me.TxtHeightDst.Size = New System.Drawing.Size(82, 20)
        Me.TxtHeightDst.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "HEIGHT"
        '
        'TxtColumnDst
        '
        Me.TxtColumnDst.Location = New System.Drawing.Point(229, 2)
        Me.TxtColumnDst.Name = "TxtColumnDst"
        Me.TxtColumnDst.Size = New System.Drawing.Size(64, 20)
        Me.TxtColumnDst.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(170, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "COLUMN"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.LblStatusUbSel)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(0, 314)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(390, 20)
        Me.Panel16.TabIndex = 1
        '
        'LblStatusUbSel
        '
        Me.LblStatusUbSel.AutoSize = True
        Me.LblStatusUbSel.Location = New System.Drawing.Point(6, 3)
        Me.LblStatusUbSel.Name = "LblStatusUbSel"
        Me.LblStatusUbSel.Size = New System.Drawing.Size(16, 13)
        Me.LblStatusUbSel.TabIndex = 1
        Me.LblStatusUbSel.Text = "..."
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label10)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(390, 20)
        Me.Panel24.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Location selected by order"
        '
        'PanelUbcPendientes
        '
        Me.PanelUbcPendientes.Controls.Add(Me.LsVwLocation)
        Me.PanelUbcPendientes.Controls.Add(Me.Panel19)
        Me.PanelUbcPendientes.Controls.Add(Me.Panel17)
        Me.PanelUbcPendientes.Controls.Add(Me.Panel15)
        Me.PanelUbcPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUbcPendientes.Location = New System.Drawing.Point(0, 0)
        Me.PanelUbcPendientes.Name = "PanelUbcPendientes"
        Me.PanelUbcPendientes.Size = New System.Drawing.Size(400, 334)
        Me.PanelUbcPendientes.TabIndex = 6
        '
        'LsVwLocation
        '
        Me.LsVwLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LsVwLocation.Location = New System.Drawing.Point(0, 97)
        Me.LsVwLocation.Name = "LsVwLocation"
        Me.LsVwLocation.Size = New System.Drawing.Size(400, 217)
        Me.LsVwLocation.TabIndex = 5
        Me.LsVwLocation.UseCompatibleStateImageBehavior = False
        Me.LsVwLocation.View = System.Windows.Forms.View.SmallIcon
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Panel4)
        Me.Panel19.Controls.Add(Me.TxtDepthSrc)
        Me.Panel19.Controls.Add(Me.LblDepthSrc)
        Me.Panel19.Controls.Add(Me.TxtPairOddSrc)
        Me.Panel19.Controls.Add(Me.LblPairOddSrc)
        Me.Panel19.Controls.Add(Me.TxtPlatformSrc)
        Me.Panel19.Controls.Add(Me.LblPlatformsSrc)
        Me.Panel19.Controls.Add(Me.TxtHeightSrc)
        Me.Panel19.Controls.Add(Me.LblHeightSrc)
        Me.Panel19.Controls.Add(Me.TxtColumnSrc)
        Me.Panel19.Controls.Add(Me.LblColumnSrc)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(0, 20)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(400, 77)
        Me.Panel19.TabIndex = 4
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Controls.Add(Me.PnlNavigator)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(400, 32)
        Me.Panel4.TabIndex = 12
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblFilterResults, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbFilterResults, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(449, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(252, 26)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'LblFilterResults
        '
        Me.LblFilterResults.AutoSize = True
        Me.LblFilterResults.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblFilterResults.Location = New System.Drawing.Point(26, 0)
        Me.LblFilterResults.Name = "LblFilterResults"
        Me.LblFilterResults.Size = New System.Drawing.Size(97, 26)
        Me.LblFilterResults.TabIndex = 13
        Me.LblFilterResults.Text = "FILTER RESULTS"
        Me.LblFilterResults.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbFilterResults
        '
        Me.CmbFilterResults.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilterResults.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbFilterResults.FormattingEnabled = True
        Me.CmbFilterResults.Location = New System.Drawing.Point(129, 3)
        Me.CmbFilterResults.Name = "CmbFilterResults"
        Me.CmbFilterResults.Size = New System.Drawing.Size(120, 21)
        Me.CmbFilterResults.TabIndex = 14
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRange)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Controls.Add(Me.BtnRefresh)
        Me.PnlNavigator.Location = New System.Drawing.Point(9, 2)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(383, 26)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(66, 0)
        Me.LblRange.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(244, 26)
        Me.LblRange.TabIndex = 26
        Me.LblRange.Text = "11550-11600 de 12000"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPreviousRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRange.Location = New System.Drawing.Point(310, 0)
        Me.BtnPreviousRange.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(38, 26)
        Me.BtnPreviousRange.TabIndex = 25
        Me.BtnPreviousRange.Text = "<"
        Me.BtnPreviousRange.UseVisualStyleBackColor = True
        '
        'BtnNextRange
        '
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnNextRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNextRange.Location = New System.Drawing.Point(348, 0)
        Me.BtnNextRange.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(35, 26)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        Me.BtnNextRange.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Enabled = False
        Me.BtnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ImageIndex = 0
        Me.BtnRefresh.ImageList = Me.ImageList1
        Me.BtnRefresh.Location = New System.Drawing.Point(3, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(42, 24)
        Me.BtnRefresh.TabIndex = 23
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'TxtDepthSrc
        '
        Me.TxtDepthSrc.Location = New System.Drawing.Point(242, 24)
        Me.TxtDepthSrc.Name = "TxtDepthSrc"
        Me.TxtDepthSrc.Size = New System.Drawing.Size(64, 20)
        Me.TxtDepthSrc.TabIndex = 11
        Me.TxtDepthSrc.Text = "1"
        '
        'LblDepthSrc
        '
        Me.LblDepthSrc.AutoSize = True
        Me.LblDepthSrc.Location = New System.Drawing.Point(192, 27)
        Me.LblDepthSrc.Name = "LblDepthSrc"
        Me.LblDepthSrc.Size = New System.Drawing.Size(44, 13)
        Me.LblDepthSrc.TabIndex = 10
        Me.LblDepthSrc.Text = "DEPTH"
        '
        'TxtPairOddSrc
        '
        Me.TxtPairOddSrc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPairOddSrc.Location = New System.Drawing.Point(370, 2)
        Me.TxtPairOddSrc.Name = "TxtPairOddSrc"
        Me.TxtPairOddSrc.Size = New System.Drawing.Size(23, 20)
        Me.TxtPairOddSrc.TabIndex = 9
        '
        'LblPairOddSrc
        '
        Me.LblPairOddSrc.AutoSize = True
        Me.LblPairOddSrc.Location = New System.Drawing.Point(337, 3)
        Me.LblPairOddSrc.Name = "LblPairOddSrc"
        Me.LblPairOddSrc.Size = New System.Drawing.Size(27, 13)
        Me.LblPairOddSrc.TabIndex = 8
        Me.LblPairOddSrc.Text = "P/O"
        '
        'TxtPlatformSrc
        '
        Me.TxtPlatformSrc.Location = New System.Drawing.Point(74, 3)
        Me.TxtPlatformSrc.Name = "TxtPlatformSrc"
        Me.TxtPlatformSrc.Size = New System.Drawing.Size(82, 20)
        Me.TxtPlatformSrc.TabIndex = 5
        Me.TxtPlatformSrc.Text = "PA"
        '
        'LblPlatformsSrc
        '
        Me.LblPlatformsSrc.AutoSize = True
        Me.LblPlatformsSrc.Location = New System.Drawing.Point(6, 4)
        Me.LblPlatformsSrc.Name = "LblPlatformsSrc"
        Me.LblPlatformsSrc.Size = New System.Drawing.Size(65, 13)
        Me.LblPlatformsSrc.TabIndex = 4
        Me.LblPlatformsSrc.Text = "PLATFORM"
        '
        'TxtHeightSrc
        '
        Me.TxtHeightSrc.Location = New System.Drawing.Point(74, 24)
        Me.TxtHeightSrc.Name = "TxtHeightSrc"
        Me.TxtHeightSrc.Size = New System.Drawing.Size(82, 20)
        Me.TxtHeightSrc.TabIndex = 3
        Me.TxtHeightSrc.Text = "10"
        '
        'LblHeightSrc
        '
        Me.LblHeightSrc.AutoSize = True
        Me.LblHeightSrc.Location = New System.Drawing.Point(20, 27)
        Me.LblHeightSrc.Name = "LblHeightSrc"
        Me.LblHeightSrc.Size = New System.Drawing.Size(48, 13)
        Me.LblHeightSrc.TabIndex = 2
        Me.LblHeightSrc.Text = "HEIGTH"
        '
        'TxtColumnSrc
        '
        Me.TxtColumnSrc.Location = New System.Drawing.Point(242, 2)
        Me.TxtColumnSrc.Name = "TxtColumnSrc"
        Me.TxtColumnSrc.Size = New System.Drawing.Size(64, 20)
        Me.TxtColumnSrc.TabIndex = 1
        Me.TxtColumnSrc.Text = "1-10"
        '
        'LblColumnSrc
        '
        Me.LblColumnSrc.AutoSize = True
        Me.LblColumnSrc.Location = New System.Drawing.Point(183, 4)
        Me.LblColumnSrc.Name = "LblColumnSrc"
        Me.LblColumnSrc.Size = New System.Drawing.Size(53, 13)
        Me.LblColumnSrc.TabIndex = 0
        Me.LblColumnSrc.Text = "COLUMN"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.LblStatusUbAlm)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel17.Location = New System.Drawing.Point(0, 314)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(400, 20)
        Me.Panel17.TabIndex = 2
        '
        'LblStatusUbAlm
        '
        Me.LblStatusUbAlm.AutoSize = True
        Me.LblStatusUbAlm.Location = New System.Drawing.Point(6, 3)
        Me.LblStatusUbAlm.Name = "LblStatusUbAlm"
        Me.LblStatusUbAlm.Size = New System.Drawing.Size(16, 13)
        Me.LblStatusUbAlm.TabIndex = 0
        Me.LblStatusUbAlm.Text = "..."
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Panel18)
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(400, 20)
        Me.Panel15.TabIndex = 0
        '
        'Panel18
        '
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel18.Location = New System.Drawing.Point(323, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(77, 20)
        Me.Panel18.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "DEPOT (Ubicaciones pendientes)"
        '
        'TabControlDetalle
        '
        Me.TabControlDetalle.Controls.Add(Me.TabPage3)
        Me.TabControlDetalle.Controls.Add(Me.TabPage4)
        Me.TabControlDetalle.Controls.Add(Me.TabPage1)
        Me.TabControlDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlDetalle.Location = New System.Drawing.Point(0, 87)
        Me.TabControlDetalle.Name = "TabControlDetalle"
        Me.TabControlDetalle.SelectedIndex = 0
        Me.TabControlDetalle.Size = New System.Drawing.Size(884, 475)
        Me.TabControlDetalle.TabIndex = 5
        '
        'EditTinInventories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.TabControlDetalle)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "EditTinInventories"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventario Fiscal"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.TxtConteos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStripOT.ResumeLayout(False)
        Me.CMStripOTsRefresh.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.DataGridViewConteos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGridViewEtqPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelUsuariosTareas.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.PanelTareas.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.TxtConteoS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.PanelUbcSeleccionadas.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.PanelUbcPendientes.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.TabControlDetalle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
