Partial Class QueryTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryTobOutboundOrdersForm_Mod))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblOutboundType = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TxtCreatedOnTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtCreatedOnFrom = New System.Windows.Forms.MaskedTextBox()
        Me.CmbOutboundTypes = New System.Windows.Forms.ComboBox()
        Me.LblCreatedOn = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TxtInterfaceDateTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtInterfaceDateFrom = New System.Windows.Forms.MaskedTextBox()
        Me.LblInterfaceDate = New System.Windows.Forms.Label()
        Me.TxtDocument = New System.Windows.Forms.TextBox()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtServiceDateFrom = New System.Windows.Forms.MaskedTextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.BtnUserSupr = New System.Windows.Forms.Button()
        Me.BtnUser = New System.Windows.Forms.Button()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.LblDocument2 = New System.Windows.Forms.Label()
        Me.LblInvoice = New System.Windows.Forms.Label()
        Me.TxtInvoice = New System.Windows.Forms.TextBox()
        Me.LblTrackingNumber = New System.Windows.Forms.Label()
        Me.TxtTrackingNumber = New System.Windows.Forms.TextBox()
        Me.CmbStates = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblCreatedBy = New System.Windows.Forms.Label()
        Me.TxtCreatedBy = New System.Windows.Forms.TextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.LblServiceDateMin = New System.Windows.Forms.Label()
        Me.LblServiceDateMax = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateMinTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtServiceDateMinFrom = New System.Windows.Forms.MaskedTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateMaxTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtServiceDateMaxFrom = New System.Windows.Forms.MaskedTextBox()
        Me.TxtDocument2 = New System.Windows.Forms.TextBox()
        Me.TabCustomer = New System.Windows.Forms.TabPage()
        Me.GrpStore = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStore2 = New System.Windows.Forms.Label()
        Me.CmbStores2 = New System.Windows.Forms.ComboBox()
        Me.GrpDelivery = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStore = New System.Windows.Forms.Label()
        Me.CmbStores = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.pnlBusqueda = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsTaskPriority = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMenuItemIncrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMenuItemDecrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMenuItemSetUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsUnfilled = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsEnabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabCustomer.SuspendLayout()
        Me.GrpStore.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GrpDelivery.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlBusqueda.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        Me.ImageList1.Images.SetKeyName(1, "bullet_arrow_down.png")
        Me.ImageList1.Images.SetKeyName(2, "bullet_arrow_up.png")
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
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CCLDatagridControl1.BackColor = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = CType(2, TorreVo.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl1.CCLOrdenamientoById = ""
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = True
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = True
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = CType(1, TorreVo.CCLDatagridControl.TipoAdicionColumnas)
        Me.CCLDatagridControl1.CCLTipoDeAdicion = CType(2, TorreVo.CCLDatagridControl.TipoAdicion)
        Me.CCLDatagridControl1.CCLTipoDeEdicion = CType(2, TorreVo.CCLDatagridControl.TipoEdicion)
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(3, 0)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(998, 239)
        Me.CCLDatagridControl1.TabIndex = 7
        Me.CCLDatagridControl1.TipoModificacionActual = CType(3, TorreVo.CCLDatagridControl.TipoDeModificacionActual)
        '
        'PanelHeader
        '
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.pnlBusqueda)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(1004, 213)
        Me.PanelHeader.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1004, 181)
        Me.Panel2.TabIndex = 13
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabCustomer)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1004, 181)
        Me.TabControl1.TabIndex = 11
        '
        'TabGeneral
        '
        Me.TabGeneral.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabGeneral.Controls.Add(Me.TableLayoutPanel1)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(996, 155)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "TabGeneral"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOutboundType, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbOutboundTypes, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedOn, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInterfaceDate, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDocument, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDocument, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDate, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchaseOrder, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchaseOrder, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDocument2, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInvoice, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtInvoice, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTrackingNumber, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTrackingNumber, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbStates, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedBy, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCreatedBy, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDateMin, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDateMax, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDocument2, 5, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1138, 146)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(79, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 6
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOutboundType
        '
        Me.LblOutboundType.AutoSize = True
        Me.LblOutboundType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOutboundType.Location = New System.Drawing.Point(8, 56)
        Me.LblOutboundType.Name = "LblOutboundType"
        Me.LblOutboundType.Size = New System.Drawing.Size(89, 28)
        Me.LblOutboundType.TabIndex = 11
        Me.LblOutboundType.Text = "OUTBOUND_TYPE"
        Me.LblOutboundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TxtCreatedOnTo)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.TxtCreatedOnFrom)
        Me.Panel8.Location = New System.Drawing.Point(373, 118)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(151, 22)
        Me.Panel8.TabIndex = 52
        '
        'TxtCreatedOnTo
        '
        Me.TxtCreatedOnTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtCreatedOnTo.Location = New System.Drawing.Point(82, 0)
        Me.TxtCreatedOnTo.Mask = "00/00/0000"
        Me.TxtCreatedOnTo.Name = "TxtCreatedOnTo"
        Me.TxtCreatedOnTo.Size = New System.Drawing.Size(66, 20)
        Me.TxtCreatedOnTo.TabIndex = 10
        Me.TxtCreatedOnTo.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(66, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = " - "
        '
        'TxtCreatedOnFrom
        '
        Me.TxtCreatedOnFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtCreatedOnFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtCreatedOnFrom.Mask = "00/00/0000"
        Me.TxtCreatedOnFrom.Name = "TxtCreatedOnFrom"
        Me.TxtCreatedOnFrom.Size = New System.Drawing.Size(66, 20)
        Me.TxtCreatedOnFrom.TabIndex = 9
        Me.TxtCreatedOnFrom.ValidatingType = GetType(Date)
        '
        'CmbOutboundTypes
        '
        Me.CmbOutboundTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOutboundTypes.DropDownWidth = 290
        Me.CmbOutboundTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbOutboundTypes.FormattingEnabled = True
        Me.CmbOutboundTypes.Location = New System.Drawing.Point(103, 59)
        Me.CmbOutboundTypes.Name = "CmbOutboundTypes"
        Me.CmbOutboundTypes.Size = New System.Drawing.Size(116, 21)
        Me.CmbOutboundTypes.TabIndex = 4
        '
        'LblCreatedOn
        '
        Me.LblCreatedOn.AutoSize = True
        Me.LblCreatedOn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedOn.Location = New System.Drawing.Point(290, 115)
        Me.LblCreatedOn.Name = "LblCreatedOn"
        Me.LblCreatedOn.Size = New System.Drawing.Size(77, 31)
        Me.LblCreatedOn.TabIndex = 51
        Me.LblCreatedOn.Text = "CREATED ON"
        Me.LblCreatedOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.TxtInterfaceDateTo)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.TxtInterfaceDateFrom)
        Me.Panel10.Location = New System.Drawing.Point(643, 118)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(154, 22)
        Me.Panel10.TabIndex = 57
        '
        'TxtInterfaceDateTo
        '
        Me.TxtInterfaceDateTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtInterfaceDateTo.Location = New System.Drawing.Point(82, 0)
        Me.TxtInterfaceDateTo.Mask = "00/00/0000"
        Me.TxtInterfaceDateTo.Name = "TxtInterfaceDateTo"
        Me.TxtInterfaceDateTo.Size = New System.Drawing.Size(66, 20)
        Me.TxtInterfaceDateTo.TabIndex = 12
        Me.TxtInterfaceDateTo.ValidatingType = GetType(Date)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(66, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = " - "
        '
        'TxtInterfaceDateFrom
        '
        Me.TxtInterfaceDateFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtInterfaceDateFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtInterfaceDateFrom.Mask = "00/00/0000"
        Me.TxtInterfaceDateFrom.Name = "TxtInterfaceDateFrom"
        Me.TxtInterfaceDateFrom.Size = New System.Drawing.Size(66, 20)
        Me.TxtInterfaceDateFrom.TabIndex = 11
        Me.TxtInterfaceDateFrom.ValidatingType = GetType(Date)
        '
        'LblInterfaceDate
        '
        Me.LblInterfaceDate.AutoSize = True
        Me.LblInterfaceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblInterfaceDate.Location = New System.Drawing.Point(549, 115)
        Me.LblInterfaceDate.Name = "LblInterfaceDate"
        Me.LblInterfaceDate.Size = New System.Drawing.Size(88, 31)
        Me.LblInterfaceDate.TabIndex = 56
        Me.LblInterfaceDate.Text = "INTERFACE_DATE"
        Me.LblInterfaceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDocument
        '
        Me.TxtDocument.Location = New System.Drawing.Point(373, 3)
        Me.TxtDocument.MaxLength = 32
        Me.TxtDocument.Name = "TxtDocument"
        Me.TxtDocument.Size = New System.Drawing.Size(148, 20)
        Me.TxtDocument.TabIndex = 2
        '
        'LblDocument
        '
        Me.LblDocument.AutoSize = True
        Me.LblDocument.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument.Location = New System.Drawing.Point(321, 0)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(46, 28)
        Me.LblDocument.TabIndex = 2
        Me.LblDocument.Text = "ORDER"
        Me.LblDocument.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = True
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDate.Location = New System.Drawing.Point(9, 84)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(88, 31)
        Me.LblServiceDate.TabIndex = 5
        Me.LblServiceDate.Text = "SERVICE_DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TxtServiceDateTo)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.TxtServiceDateFrom)
        Me.Panel6.Location = New System.Drawing.Point(103, 87)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(154, 22)
        Me.Panel6.TabIndex = 48
        '
        'TxtServiceDateTo
        '
        Me.TxtServiceDateTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateTo.Location = New System.Drawing.Point(82, 0)
        Me.TxtServiceDateTo.Mask = "00/00/0000"
        Me.TxtServiceDateTo.Name = "TxtServiceDateTo"
        Me.TxtServiceDateTo.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateTo.TabIndex = 12
        Me.TxtServiceDateTo.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(66, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = " - "
        '
        'TxtServiceDateFrom
        '
        Me.TxtServiceDateFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateFrom.Mask = "00/00/0000"
        Me.TxtServiceDateFrom.Name = "TxtServiceDateFrom"
        Me.TxtServiceDateFrom.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateFrom.TabIndex = 11
        Me.TxtServiceDateFrom.ValidatingType = GetType(Date)
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.BtnUserSupr)
        Me.Panel9.Controls.Add(Me.BtnUser)
        Me.Panel9.Location = New System.Drawing.Point(912, 117)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(67, 24)
        Me.Panel9.TabIndex = 54
        Me.Panel9.Visible = False
        '
        'BtnUserSupr
        '
        Me.BtnUserSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnUserSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUserSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUserSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUserSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnUserSupr.Name = "BtnUserSupr"
        Me.BtnUserSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnUserSupr.TabIndex = 34
        Me.BtnUserSupr.Text = "-"
        Me.BtnUserSupr.UseVisualStyleBackColor = True
        Me.BtnUserSupr.Visible = False
        '
        'BtnUser
        '
        Me.BtnUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUser.Location = New System.Drawing.Point(0, 0)
        Me.BtnUser.Name = "BtnUser"
        Me.BtnUser.Size = New System.Drawing.Size(30, 24)
        Me.BtnUser.TabIndex = 8
        Me.BtnUser.Text = "..."
        Me.BtnUser.UseVisualStyleBackColor = True
        '
        'LblPurchaseOrder
        '
        Me.LblPurchaseOrder.AutoSize = True
        Me.LblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchaseOrder.Location = New System.Drawing.Point(9, 28)
        Me.LblPurchaseOrder.Name = "LblPurchaseOrder"
        Me.LblPurchaseOrder.Size = New System.Drawing.Size(88, 28)
        Me.LblPurchaseOrder.TabIndex = 55
        Me.LblPurchaseOrder.Text = "PURCHASE_ORDER"
        Me.LblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPurchaseOrder
        '
        Me.TxtPurchaseOrder.Location = New System.Drawing.Point(103, 31)
        Me.TxtPurchaseOrder.Name = "TxtPurchaseOrder"
        Me.TxtPurchaseOrder.Size = New System.Drawing.Size(148, 20)
        Me.TxtPurchaseOrder.TabIndex = 3
        '
        'LblDocument2
        '
        Me.LblDocument2.AutoSize = True
        Me.LblDocument2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument2.Location = New System.Drawing.Point(582, 0)
        Me.LblDocument2.Name = "LblDocument2"
        Me.LblDocument2.Size = New System.Drawing.Size(55, 28)
        Me.LblDocument2.TabIndex = 59
        Me.LblDocument2.Text = "ORDER 2"
        Me.LblDocument2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInvoice
        '
        Me.LblInvoice.AutoSize = True
        Me.LblInvoice.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblInvoice.Location = New System.Drawing.Point(317, 28)
        Me.LblInvoice.Name = "LblInvoice"
        Me.LblInvoice.Size = New System.Drawing.Size(50, 28)
        Me.LblInvoice.TabIndex = 61
        Me.LblInvoice.Text = "INVOICE"
        Me.LblInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtInvoice
        '
        Me.TxtInvoice.Location = New System.Drawing.Point(373, 31)
        Me.TxtInvoice.MaxLength = 32
        Me.TxtInvoice.Name = "TxtInvoice"
        Me.TxtInvoice.Size = New System.Drawing.Size(148, 20)
        Me.TxtInvoice.TabIndex = 60
        '
        'LblTrackingNumber
        '
        Me.LblTrackingNumber.AutoSize = True
        Me.LblTrackingNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTrackingNumber.Location = New System.Drawing.Point(575, 28)
        Me.LblTrackingNumber.Name = "LblTrackingNumber"
        Me.LblTrackingNumber.Size = New System.Drawing.Size(62, 28)
        Me.LblTrackingNumber.TabIndex = 62
        Me.LblTrackingNumber.Text = "TRACKING NUMBER"
        Me.LblTrackingNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTrackingNumber
        '
        Me.TxtTrackingNumber.Location = New System.Drawing.Point(643, 31)
        Me.TxtTrackingNumber.MaxLength = 32
        Me.TxtTrackingNumber.Name = "TxtTrackingNumber"
        Me.TxtTrackingNumber.Size = New System.Drawing.Size(148, 20)
        Me.TxtTrackingNumber.TabIndex = 63
        '
        'CmbStates
        '
        Me.CmbStates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStates.DropDownWidth = 120
        Me.CmbStates.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStates.FormattingEnabled = True
        Me.CmbStates.Location = New System.Drawing.Point(373, 59)
        Me.CmbStates.Name = "CmbStates"
        Me.CmbStates.Size = New System.Drawing.Size(148, 21)
        Me.CmbStates.TabIndex = 11
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(325, 56)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 3
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCreatedBy
        '
        Me.LblCreatedBy.AutoSize = True
        Me.LblCreatedBy.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedBy.Location = New System.Drawing.Point(22, 115)
        Me.LblCreatedBy.Name = "LblCreatedBy"
        Me.LblCreatedBy.Size = New System.Drawing.Size(75, 31)
        Me.LblCreatedBy.TabIndex = 50
        Me.LblCreatedBy.Text = "CREATED BY"
        Me.LblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCreatedBy
        '
        Me.TxtCreatedBy.Location = New System.Drawing.Point(103, 118)
        Me.TxtCreatedBy.Name = "TxtCreatedBy"
        Me.TxtCreatedBy.Size = New System.Drawing.Size(148, 20)
        Me.TxtCreatedBy.TabIndex = 8
        '
        'TxtId
        '
        Me.TxtId.Location = New System.Drawing.Point(103, 3)
        Me.TxtId.MaxLength = 32
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(148, 20)
        Me.TxtId.TabIndex = 1
        '
        'LblServiceDateMin
        '
        Me.LblServiceDateMin.AutoSize = True
        Me.LblServiceDateMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMin.Location = New System.Drawing.Point(273, 84)
        Me.LblServiceDateMin.Name = "LblServiceDateMin"
        Me.LblServiceDateMin.Size = New System.Drawing.Size(94, 31)
        Me.LblServiceDateMin.TabIndex = 41
        Me.LblServiceDateMin.Text = "SERVICE_DATE_MIN"
        Me.LblServiceDateMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblServiceDateMax
        '
        Me.LblServiceDateMax.AutoSize = True
        Me.LblServiceDateMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMax.Location = New System.Drawing.Point(543, 84)
        Me.LblServiceDateMax.Name = "LblServiceDateMax"
        Me.LblServiceDateMax.Size = New System.Drawing.Size(94, 31)
        Me.LblServiceDateMax.TabIndex = 42
        Me.LblServiceDateMax.Text = "SERVICE_DATE_MAX"
        Me.LblServiceDateMax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtServiceDateMinTo)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.TxtServiceDateMinFrom)
        Me.Panel5.Location = New System.Drawing.Point(373, 87)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(150, 22)
        Me.Panel5.TabIndex = 47
        '
        'TxtServiceDateMinTo
        '
        Me.TxtServiceDateMinTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMinTo.Location = New System.Drawing.Point(82, 0)
        Me.TxtServiceDateMinTo.Mask = "00/00/0000"
        Me.TxtServiceDateMinTo.Name = "TxtServiceDateMinTo"
        Me.TxtServiceDateMinTo.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateMinTo.TabIndex = 14
        Me.TxtServiceDateMinTo.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(66, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = " - "
        '
        'TxtServiceDateMinFrom
        '
        Me.TxtServiceDateMinFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMinFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateMinFrom.Mask = "00/00/0000"
        Me.TxtServiceDateMinFrom.Name = "TxtServiceDateMinFrom"
        Me.TxtServiceDateMinFrom.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateMinFrom.TabIndex = 13
        Me.TxtServiceDateMinFrom.ValidatingType = GetType(Date)
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.TxtServiceDateMaxTo)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.TxtServiceDateMaxFrom)
        Me.Panel7.Location = New System.Drawing.Point(643, 87)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(158, 22)
        Me.Panel7.TabIndex = 49
        '
        'TxtServiceDateMaxTo
        '
        Me.TxtServiceDateMaxTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMaxTo.Location = New System.Drawing.Point(82, 0)
        Me.TxtServiceDateMaxTo.Mask = "00/00/0000"
        Me.TxtServiceDateMaxTo.Name = "TxtServiceDateMaxTo"
        Me.TxtServiceDateMaxTo.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateMaxTo.TabIndex = 16
        Me.TxtServiceDateMaxTo.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(66, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = " - "
        '
        'TxtServiceDateMaxFrom
        '
        Me.TxtServiceDateMaxFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMaxFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateMaxFrom.Mask = "00/00/0000"
        Me.TxtServiceDateMaxFrom.Name = "TxtServiceDateMaxFrom"
        Me.TxtServiceDateMaxFrom.Size = New System.Drawing.Size(66, 20)
        Me.TxtServiceDateMaxFrom.TabIndex = 15
        Me.TxtServiceDateMaxFrom.ValidatingType = GetType(Date)
        '
        'TxtDocument2
        '
        Me.TxtDocument2.Location = New System.Drawing.Point(643, 3)
        Me.TxtDocument2.MaxLength = 32
        Me.TxtDocument2.Name = "TxtDocument2"
        Me.TxtDocument2.Size = New System.Drawing.Size(148, 20)
        Me.TxtDocument2.TabIndex = 58
        '
        'TabCustomer
        '
        Me.TabCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabCustomer.Controls.Add(Me.GrpStore)
        Me.TabCustomer.Controls.Add(Me.GrpDelivery)
        Me.TabCustomer.Controls.Add(Me.TableLayoutPanel4)
        Me.TabCustomer.Location = New System.Drawing.Point(4, 22)
        Me.TabCustomer.Name = "TabCustomer"
        Me.TabCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCustomer.Size = New System.Drawing.Size(996, 155)
        Me.TabCustomer.TabIndex = 1
        Me.TabCustomer.Text = "TabCustomer"
        '
        'GrpStore
        '
        Me.GrpStore.Controls.Add(Me.TableLayoutPanel5)
        Me.GrpStore.Location = New System.Drawing.Point(421, 43)
        Me.GrpStore.Name = "GrpStore"
        Me.GrpStore.Size = New System.Drawing.Size(375, 92)
        Me.GrpStore.TabIndex = 11
        Me.GrpStore.TabStop = False
        Me.GrpStore.Text = "GrpStore"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 251.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.CmbStores2, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 17)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(363, 64)
        Me.TableLayoutPanel5.TabIndex = 9
        '
        'LblStore2
        '
        Me.LblStore2.AutoSize = True
        Me.LblStore2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore2.Location = New System.Drawing.Point(40, 0)
        Me.LblStore2.Name = "LblStore2"
        Me.LblStore2.Size = New System.Drawing.Size(44, 28)
        Me.LblStore2.TabIndex = 39
        Me.LblStore2.Text = "STORE"
        Me.LblStore2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStores2
        '
        Me.CmbStores2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbStores2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStores2.DropDownWidth = 290
        Me.CmbStores2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStores2.FormattingEnabled = True
        Me.CmbStores2.Location = New System.Drawing.Point(90, 3)
        Me.CmbStores2.Name = "CmbStores2"
        Me.CmbStores2.Size = New System.Drawing.Size(245, 21)
        Me.CmbStores2.TabIndex = 7
        '
        'GrpDelivery
        '
        Me.GrpDelivery.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDelivery.Location = New System.Drawing.Point(20, 43)
        Me.GrpDelivery.Name = "GrpDelivery"
        Me.GrpDelivery.Size = New System.Drawing.Size(394, 92)
        Me.GrpDelivery.TabIndex = 10
        Me.GrpDelivery.TabStop = False
        Me.GrpDelivery.Text = "GrpDelivery"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblStore, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbStores, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 14)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(383, 64)
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'LblStore
        '
        Me.LblStore.AutoSize = True
        Me.LblStore.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore.Location = New System.Drawing.Point(40, 0)
        Me.LblStore.Name = "LblStore"
        Me.LblStore.Size = New System.Drawing.Size(44, 28)
        Me.LblStore.TabIndex = 39
        Me.LblStore.Text = "STORE"
        Me.LblStore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStores
        '
        Me.CmbStores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbStores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStores.DropDownWidth = 290
        Me.CmbStores.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStores.FormattingEnabled = True
        Me.CmbStores.Location = New System.Drawing.Point(90, 3)
        Me.CmbStores.Name = "CmbStores"
        Me.CmbStores.Size = New System.Drawing.Size(294, 21)
        Me.CmbStores.TabIndex = 7
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 280.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.CmbCity, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCity, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel13, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomerValue, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomer, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(22, 7)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(774, 30)
        Me.TableLayoutPanel4.TabIndex = 8
        '
        'CmbCity
        '
        Me.CmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCity.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.Location = New System.Drawing.Point(497, 3)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(238, 21)
        Me.CmbCity.TabIndex = 41
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCity.Location = New System.Drawing.Point(460, 0)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(31, 30)
        Me.LblCity.TabIndex = 42
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel13.Controls.Add(Me.BtnCustomers)
        Me.Panel13.Location = New System.Drawing.Point(359, 2)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(32, 24)
        Me.Panel13.TabIndex = 37
        '
        'BtnCustomersSupr
        '
        Me.BtnCustomersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCustomersSupr.Name = "BtnCustomersSupr"
        Me.BtnCustomersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomersSupr.TabIndex = 4
        Me.BtnCustomersSupr.Text = "-"
        Me.BtnCustomersSupr.UseVisualStyleBackColor = True
        Me.BtnCustomersSupr.Visible = False
        '
        'BtnCustomers
        '
        Me.BtnCustomers.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomers.Location = New System.Drawing.Point(0, 0)
        Me.BtnCustomers.Name = "BtnCustomers"
        Me.BtnCustomers.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomers.TabIndex = 6
        Me.BtnCustomers.Text = "..."
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(91, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(262, 25)
        Me.LblCustomerValue.TabIndex = 38
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(16, 0)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 30)
        Me.LblCustomer.TabIndex = 4
        Me.LblCustomer.Text = "CUSTOMER"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBusqueda
        '
        Me.pnlBusqueda.Controls.Add(Me.BtnSearch)
        Me.pnlBusqueda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBusqueda.Location = New System.Drawing.Point(0, 181)
        Me.pnlBusqueda.Name = "pnlBusqueda"
        Me.pnlBusqueda.Size = New System.Drawing.Size(1004, 32)
        Me.pnlBusqueda.TabIndex = 12
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(922, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 32)
        Me.BtnSearch.TabIndex = 7
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSend, Me.ToolStripSeparator1, Me.TlsTaskPriority, Me.ToolStripSeparator2, Me.TlsUnfilled, Me.TlsEnabled})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 104)
        '
        'TlsSend
        '
        Me.TlsSend.Name = "TlsSend"
        Me.TlsSend.Size = New System.Drawing.Size(164, 22)
        Me.TlsSend.Text = "SEND INTERFACE"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'TlsTaskPriority
        '
        Me.TlsTaskPriority.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsMenuItemIncrement, Me.TlsMenuItemDecrement, Me.TlsMenuItemSetUp})
        Me.TlsTaskPriority.Name = "TlsTaskPriority"
        Me.TlsTaskPriority.Size = New System.Drawing.Size(164, 22)
        Me.TlsTaskPriority.Text = "PRIORITY"
        '
        'TlsMenuItemIncrement
        '
        Me.TlsMenuItemIncrement.Name = "TlsMenuItemIncrement"
        Me.TlsMenuItemIncrement.Size = New System.Drawing.Size(141, 22)
        Me.TlsMenuItemIncrement.Text = "INCREMENT"
        '
        'TlsMenuItemDecrement
        '
        Me.TlsMenuItemDecrement.Name = "TlsMenuItemDecrement"
        Me.TlsMenuItemDecrement.Size = New System.Drawing.Size(141, 22)
        Me.TlsMenuItemDecrement.Text = "DECREMENT"
        '
        'TlsMenuItemSetUp
        '
        Me.TlsMenuItemSetUp.Name = "TlsMenuItemSetUp"
        Me.TlsMenuItemSetUp.Size = New System.Drawing.Size(141, 22)
        Me.TlsMenuItemSetUp.Text = "SET UP"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(161, 6)
        '
        'TlsUnfilled
        '
        Me.TlsUnfilled.Name = "TlsUnfilled"
        Me.TlsUnfilled.Size = New System.Drawing.Size(164, 22)
        Me.TlsUnfilled.Text = "UNFILLED"
        '
        'TlsEnabled
        '
        Me.TlsEnabled.Name = "TlsEnabled"
        Me.TlsEnabled.Size = New System.Drawing.Size(164, 22)
        Me.TlsEnabled.Text = "ENABLED"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 32)
        Me.Panel1.TabIndex = 17
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.CCLDatagridControl1)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 245)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(1004, 265)
        Me.PanelDetail.TabIndex = 19
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 486)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(1004, 24)
        Me.PnlFooter.TabIndex = 24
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
        'QueryTobOutboundOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1004, 510)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "QueryTobOutboundOrdersForm_Mod"
        Me.Text = "QueryTibInboundOrdersForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabCustomer.ResumeLayout(False)
        Me.GrpStore.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GrpDelivery.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.pnlBusqueda.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelDetail.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
