Partial Class CreateEditTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTobOutboundOrdersForm_Mod))
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSaveAndClose = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.PnlItems = New System.Windows.Forms.Panel()
        Me.LblRoot = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsSubstitute = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblRootValue = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.LblTotalValue = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsView = New System.Windows.Forms.ToolStripSplitButton()
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrdenarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDeletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAdd = New System.Windows.Forms.ToolStripButton()
        Me.TlsDelete = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtInvoice = New System.Windows.Forms.TextBox()
        Me.LblInvoice = New System.Windows.Forms.Label()
        Me.TxtDocument2 = New System.Windows.Forms.TextBox()
        Me.CmbOutboundTypes = New System.Windows.Forms.ComboBox()
        Me.LblOutboundType = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.TxtOrderDate = New System.Windows.Forms.MaskedTextBox()
        Me.LblOrderDate = New System.Windows.Forms.Label()
        Me.LblPriority = New System.Windows.Forms.Label()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.TxtPriority = New System.Windows.Forms.TextBox()
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.TxtServiceDate = New System.Windows.Forms.MaskedTextBox()
        Me.LblServiceDateMin = New System.Windows.Forms.Label()
        Me.TxtServiceDateMin = New System.Windows.Forms.MaskedTextBox()
        Me.LblServiceDateMax = New System.Windows.Forms.Label()
        Me.TxtServiceDateMax = New System.Windows.Forms.MaskedTextBox()
        Me.LblCreatedOn = New System.Windows.Forms.Label()
        Me.LblCreatedOnValue = New System.Windows.Forms.Label()
        Me.LblCreatedBy = New System.Windows.Forms.Label()
        Me.LblCreatedByValue = New System.Windows.Forms.Label()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblStateValue = New System.Windows.Forms.Label()
        Me.LblDocument2 = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.TabCustomer = New System.Windows.Forms.TabPage()
        Me.GrpStore = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStore2Address = New System.Windows.Forms.Label()
        Me.LblStore2 = New System.Windows.Forms.Label()
        Me.CmbStores2 = New System.Windows.Forms.ComboBox()
        Me.LblStore2City = New System.Windows.Forms.Label()
        Me.LblStore2Phone = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnStore2CitiesSupr = New System.Windows.Forms.Button()
        Me.BtnStore2Cities = New System.Windows.Forms.Button()
        Me.LblStore2CityValue = New System.Windows.Forms.Label()
        Me.TxtStore2Phone = New System.Windows.Forms.TextBox()
        Me.TxtStore2Address = New System.Windows.Forms.TextBox()
        Me.GrpDelivery = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStoreAddress = New System.Windows.Forms.Label()
        Me.LblStoreCity = New System.Windows.Forms.Label()
        Me.CmbStores = New System.Windows.Forms.ComboBox()
        Me.LblStore = New System.Windows.Forms.Label()
        Me.LblStorePhone = New System.Windows.Forms.Label()
        Me.LblStoreCityValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnStoreCitiesSupr = New System.Windows.Forms.Button()
        Me.BtnStoreCities = New System.Windows.Forms.Button()
        Me.TxtStorePhone = New System.Windows.Forms.TextBox()
        Me.TxtStoreAddress = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.LblNit = New System.Windows.Forms.Label()
        Me.LblNitValue = New System.Windows.Forms.Label()
        Me.TabInfo = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCarrierType = New System.Windows.Forms.Label()
        Me.txtTrackingNumber = New System.Windows.Forms.TextBox()
        Me.lblTrackingNumber = New System.Windows.Forms.Label()
        Me.cmbTransporte = New System.Windows.Forms.ComboBox()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.PnlItems.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabCustomer.SuspendLayout()
        Me.GrpStore.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GrpDelivery.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(884, 38)
        Me.PnlHeader.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(884, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSaveAndClose)
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(532, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnSaveAndClose
        '
        Me.BtnSaveAndClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSaveAndClose.Location = New System.Drawing.Point(0, 0)
        Me.BtnSaveAndClose.Name = "BtnSaveAndClose"
        Me.BtnSaveAndClose.Size = New System.Drawing.Size(128, 32)
        Me.BtnSaveAndClose.TabIndex = 15
        Me.BtnSaveAndClose.Text = "SAVE AND CLOSE"
        Me.BtnSaveAndClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSaveAndClose.UseVisualStyleBackColor = True
        Me.BtnSaveAndClose.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(183, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(270, 0)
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 538)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(884, 24)
        Me.Panel3.TabIndex = 22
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.PnlItems)
        Me.PnlBody.Controls.Add(Me.TabControl1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Padding = New System.Windows.Forms.Padding(8)
        Me.PnlBody.Size = New System.Drawing.Size(884, 500)
        Me.PnlBody.TabIndex = 24
        '
        'PnlItems
        '
        Me.PnlItems.Controls.Add(Me.LblRoot)
        Me.PnlItems.Controls.Add(Me.DataGridView1)
        Me.PnlItems.Controls.Add(Me.LblRootValue)
        Me.PnlItems.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlItems.Controls.Add(Me.ToolStrip1)
        Me.PnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlItems.Location = New System.Drawing.Point(8, 250)
        Me.PnlItems.Name = "PnlItems"
        Me.PnlItems.Size = New System.Drawing.Size(868, 242)
        Me.PnlItems.TabIndex = 3
        '
        'LblRoot
        '
        Me.LblRoot.AutoSize = True
        Me.LblRoot.Location = New System.Drawing.Point(638, 3)
        Me.LblRoot.Name = "LblRoot"
        Me.LblRoot.Size = New System.Drawing.Size(38, 13)
        Me.LblRoot.TabIndex = 42
        Me.LblRoot.Text = "ROOT"
        Me.LblRoot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblRoot.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(868, 187)
        Me.DataGridView1.TabIndex = 6
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSubstitute})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 26)
        '
        'TlsSubstitute
        '
        Me.TlsSubstitute.Name = "TlsSubstitute"
        Me.TlsSubstitute.Size = New System.Drawing.Size(127, 22)
        Me.TlsSubstitute.Text = "Substitute"
        '
        'LblRootValue
        '
        Me.LblRootValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRootValue.AutoSize = False
        Me.LblRootValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblRootValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRootValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRootValue.Location = New System.Drawing.Point(729, 0)
        Me.LblRootValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblRootValue.Name = "LblRootValue"
        Me.LblRootValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblRootValue.Size = New System.Drawing.Size(100, 25)
        Me.LblRootValue.TabIndex = 41
        Me.LblRootValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblRootValue.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTotal)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTotalValue, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 212)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(868, 30)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = False
        Me.LblTotal.BackColor = System.Drawing.Color.White
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(434, 0)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotal.Size = New System.Drawing.Size(217, 30)
        Me.LblTotal.TabIndex = 21
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalValue
        '
        Me.LblTotalValue.AutoSize = False
        Me.LblTotalValue.BackColor = System.Drawing.Color.White
        Me.LblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalValue.Location = New System.Drawing.Point(651, 0)
        Me.LblTotalValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotalValue.Name = "LblTotalValue"
        Me.LblTotalValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalValue.Size = New System.Drawing.Size(217, 30)
        Me.LblTotalValue.TabIndex = 22
        Me.LblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(434, 30)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 25)
        Me.TlsDgvCount.Text = "Listo"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsView, Me.TlsAdd, Me.TlsDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(868, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsView
        '
        Me.TlsView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdenarToolStripMenuItem, Me.OrdenarToolStripMenuItem1, Me.ShowDeletedToolStripMenuItem})
        Me.TlsView.Image = CType(resources.GetObject("TlsView.Image"), System.Drawing.Image)
        Me.TlsView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsView.Name = "TlsView"
        Me.TlsView.Size = New System.Drawing.Size(48, 22)
        Me.TlsView.Text = "View"
        '
        'OrdenarToolStripMenuItem
        '
        Me.OrdenarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarTodoToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.OrdenarToolStripMenuItem.Name = "OrdenarToolStripMenuItem"
        Me.OrdenarToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OrdenarToolStripMenuItem.Text = "Columns"
        '
        'MostrarTodoToolStripMenuItem
        '
        Me.MostrarTodoToolStripMenuItem.Name = "MostrarTodoToolStripMenuItem"
        Me.MostrarTodoToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.MostrarTodoToolStripMenuItem.Text = "Mostrar Todo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        '
        'OrdenarToolStripMenuItem1
        '
        Me.OrdenarToolStripMenuItem1.Name = "OrdenarToolStripMenuItem1"
        Me.OrdenarToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.OrdenarToolStripMenuItem1.Text = "Order"
        '
        'ShowDeletedToolStripMenuItem
        '
        Me.ShowDeletedToolStripMenuItem.Name = "ShowDeletedToolStripMenuItem"
        Me.ShowDeletedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ShowDeletedToolStripMenuItem.Text = "ShowDeleted"
        '
        'TlsAdd
        '
        Me.TlsAdd.Image = CType(resources.GetObject("TlsAdd.Image"), System.Drawing.Image)
        Me.TlsAdd.ImageTransparentColor = System.Drawing.Color.Black
        Me.TlsAdd.Name = "TlsAdd"
        Me.TlsAdd.Size = New System.Drawing.Size(49, 22)
        Me.TlsAdd.Text = "Add"
        '
        'TlsDelete
        '
        Me.TlsDelete.Image = CType(resources.GetObject("TlsDelete.Image"), System.Drawing.Image)
        Me.TlsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDelete.Name = "TlsDelete"
        Me.TlsDelete.Size = New System.Drawing.Size(60, 22)
        Me.TlsDelete.Text = "Delete"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabCustomer)
        Me.TabControl1.Controls.Add(Me.TabInfo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(868, 242)
        Me.TabControl1.TabIndex = 4
        '
        'TabGeneral
        '
        Me.TabGeneral.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabGeneral.Controls.Add(Me.TableLayoutPanel2)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(860, 216)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "TabGeneral"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 209.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtInvoice, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblInvoice, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDocument2, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbOutboundTypes, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOutboundType, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblIdValue, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtOrderDate, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOrderDate, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPriority, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPurchaseOrder, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPurchaseOrder, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPriority, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblServiceDate, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtServiceDate, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblServiceDateMin, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtServiceDateMin, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblServiceDateMax, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtServiceDateMax, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCreatedOn, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCreatedOnValue, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCreatedBy, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCreatedByValue, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblNote, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtNote, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblState, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblStateValue, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDocument2, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOrder, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtOrder, 5, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(854, 210)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'TxtInvoice
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtInvoice, 2)
        Me.TxtInvoice.Location = New System.Drawing.Point(399, 31)
        Me.TxtInvoice.MaxLength = 32
        Me.TxtInvoice.Name = "TxtInvoice"
        Me.TxtInvoice.Size = New System.Drawing.Size(131, 20)
        Me.TxtInvoice.TabIndex = 64
        '
        'LblInvoice
        '
        Me.LblInvoice.AutoSize = True
        Me.LblInvoice.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblInvoice.Location = New System.Drawing.Point(343, 28)
        Me.LblInvoice.Name = "LblInvoice"
        Me.LblInvoice.Size = New System.Drawing.Size(50, 28)
        Me.LblInvoice.TabIndex = 63
        Me.LblInvoice.Text = "INVOICE"
        Me.LblInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDocument2
        '
        Me.TxtDocument2.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtDocument2.Location = New System.Drawing.Point(648, 3)
        Me.TxtDocument2.MaxLength = 32
        Me.TxtDocument2.Name = "TxtDocument2"
        Me.TxtDocument2.Size = New System.Drawing.Size(148, 20)
        Me.TxtDocument2.TabIndex = 62
        '
        'CmbOutboundTypes
        '
        Me.CmbOutboundTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbOutboundTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOutboundTypes.DropDownWidth = 240
        Me.CmbOutboundTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbOutboundTypes.FormattingEnabled = True
        Me.CmbOutboundTypes.Location = New System.Drawing.Point(117, 59)
        Me.CmbOutboundTypes.Name = "CmbOutboundTypes"
        Me.CmbOutboundTypes.Size = New System.Drawing.Size(125, 21)
        Me.CmbOutboundTypes.TabIndex = 4
        '
        'LblOutboundType
        '
        Me.LblOutboundType.AutoSize = True
        Me.LblOutboundType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOutboundType.Location = New System.Drawing.Point(11, 56)
        Me.LblOutboundType.Name = "LblOutboundType"
        Me.LblOutboundType.Size = New System.Drawing.Size(100, 30)
        Me.LblOutboundType.TabIndex = 12
        Me.LblOutboundType.Text = "OUTBOUND TYPE"
        Me.LblOutboundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(93, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 6
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIdValue
        '
        Me.LblIdValue.AutoSize = False
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdValue.Location = New System.Drawing.Point(118, 2)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIdValue.Size = New System.Drawing.Size(123, 24)
        Me.LblIdValue.TabIndex = 16
        Me.LblIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOrderDate
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtOrderDate, 2)
        Me.TxtOrderDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrderDate.Location = New System.Drawing.Point(399, 59)
        Me.TxtOrderDate.Mask = "00/00/0000"
        Me.TxtOrderDate.Name = "TxtOrderDate"
        Me.TxtOrderDate.Size = New System.Drawing.Size(131, 20)
        Me.TxtOrderDate.TabIndex = 5
        Me.TxtOrderDate.ValidatingType = GetType(Date)
        '
        'LblOrderDate
        '
        Me.LblOrderDate.AutoSize = True
        Me.LblOrderDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderDate.Location = New System.Drawing.Point(312, 56)
        Me.LblOrderDate.Name = "LblOrderDate"
        Me.LblOrderDate.Size = New System.Drawing.Size(81, 30)
        Me.LblOrderDate.TabIndex = 5
        Me.LblOrderDate.Text = "ORDER_DATE"
        Me.LblOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPriority
        '
        Me.LblPriority.AutoSize = True
        Me.LblPriority.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPriority.Location = New System.Drawing.Point(584, 28)
        Me.LblPriority.Name = "LblPriority"
        Me.LblPriority.Size = New System.Drawing.Size(58, 28)
        Me.LblPriority.TabIndex = 24
        Me.LblPriority.Text = "PRIORITY"
        Me.LblPriority.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPurchaseOrder
        '
        Me.LblPurchaseOrder.AutoSize = True
        Me.LblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchaseOrder.Location = New System.Drawing.Point(3, 28)
        Me.LblPurchaseOrder.Name = "LblPurchaseOrder"
        Me.LblPurchaseOrder.Size = New System.Drawing.Size(108, 28)
        Me.LblPurchaseOrder.TabIndex = 45
        Me.LblPurchaseOrder.Text = "PURCHASE ORDER"
        '
        'TxtPurchaseOrder
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtPurchaseOrder, 2)
        Me.TxtPurchaseOrder.Location = New System.Drawing.Point(117, 31)
        Me.TxtPurchaseOrder.MaxLength = 128
        Me.TxtPurchaseOrder.Name = "TxtPurchaseOrder"
        Me.TxtPurchaseOrder.Size = New System.Drawing.Size(128, 20)
        Me.TxtPurchaseOrder.TabIndex = 2
        '
        'TxtPriority
        '
        Me.TxtPriority.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtPriority.Location = New System.Drawing.Point(648, 31)
        Me.TxtPriority.MaxLength = 3
        Me.TxtPriority.Name = "TxtPriority"
        Me.TxtPriority.Size = New System.Drawing.Size(148, 20)
        Me.TxtPriority.TabIndex = 46
        Me.TxtPriority.Text = "3"
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = True
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDate.Location = New System.Drawing.Point(26, 86)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(85, 30)
        Me.LblServiceDate.TabIndex = 10
        Me.LblServiceDate.Text = "SERVICE DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtServiceDate
        '
        Me.TxtServiceDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtServiceDate.Location = New System.Drawing.Point(117, 89)
        Me.TxtServiceDate.Mask = "00/00/0000"
        Me.TxtServiceDate.Name = "TxtServiceDate"
        Me.TxtServiceDate.Size = New System.Drawing.Size(125, 20)
        Me.TxtServiceDate.TabIndex = 8
        Me.TxtServiceDate.ValidatingType = GetType(Date)
        '
        'LblServiceDateMin
        '
        Me.LblServiceDateMin.AutoSize = True
        Me.LblServiceDateMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMin.Location = New System.Drawing.Point(305, 86)
        Me.LblServiceDateMin.Name = "LblServiceDateMin"
        Me.LblServiceDateMin.Size = New System.Drawing.Size(88, 30)
        Me.LblServiceDateMin.TabIndex = 43
        Me.LblServiceDateMin.Text = "SERVICE DATE MIN"
        '
        'TxtServiceDateMin
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtServiceDateMin, 2)
        Me.TxtServiceDateMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtServiceDateMin.Location = New System.Drawing.Point(399, 89)
        Me.TxtServiceDateMin.Mask = "00/00/0000"
        Me.TxtServiceDateMin.Name = "TxtServiceDateMin"
        Me.TxtServiceDateMin.Size = New System.Drawing.Size(131, 20)
        Me.TxtServiceDateMin.TabIndex = 9
        Me.TxtServiceDateMin.ValidatingType = GetType(Date)
        '
        'LblServiceDateMax
        '
        Me.LblServiceDateMax.AutoSize = True
        Me.LblServiceDateMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMax.Location = New System.Drawing.Point(554, 86)
        Me.LblServiceDateMax.Name = "LblServiceDateMax"
        Me.LblServiceDateMax.Size = New System.Drawing.Size(88, 30)
        Me.LblServiceDateMax.TabIndex = 44
        Me.LblServiceDateMax.Text = "SERVICE DATE MAX"
        '
        'TxtServiceDateMax
        '
        Me.TxtServiceDateMax.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMax.Location = New System.Drawing.Point(648, 89)
        Me.TxtServiceDateMax.Mask = "00/00/0000"
        Me.TxtServiceDateMax.Name = "TxtServiceDateMax"
        Me.TxtServiceDateMax.Size = New System.Drawing.Size(148, 20)
        Me.TxtServiceDateMax.TabIndex = 10
        Me.TxtServiceDateMax.ValidatingType = GetType(Date)
        '
        'LblCreatedOn
        '
        Me.LblCreatedOn.AutoSize = True
        Me.LblCreatedOn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedOn.Location = New System.Drawing.Point(34, 116)
        Me.LblCreatedOn.Name = "LblCreatedOn"
        Me.LblCreatedOn.Size = New System.Drawing.Size(77, 28)
        Me.LblCreatedOn.TabIndex = 40
        Me.LblCreatedOn.Text = "CREATED ON"
        Me.LblCreatedOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCreatedOnValue
        '
        Me.LblCreatedOnValue.AutoSize = False
        Me.LblCreatedOnValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCreatedOnValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCreatedOnValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCreatedOnValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreatedOnValue.Location = New System.Drawing.Point(118, 118)
        Me.LblCreatedOnValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblCreatedOnValue.Name = "LblCreatedOnValue"
        Me.LblCreatedOnValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCreatedOnValue.Size = New System.Drawing.Size(121, 24)
        Me.LblCreatedOnValue.TabIndex = 20
        Me.LblCreatedOnValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCreatedOnValue.Visible = False
        '
        'LblCreatedBy
        '
        Me.LblCreatedBy.AutoSize = True
        Me.LblCreatedBy.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedBy.Location = New System.Drawing.Point(318, 116)
        Me.LblCreatedBy.Name = "LblCreatedBy"
        Me.LblCreatedBy.Size = New System.Drawing.Size(75, 28)
        Me.LblCreatedBy.TabIndex = 39
        Me.LblCreatedBy.Text = "CREATED BY"
        Me.LblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCreatedByValue
        '
        Me.LblCreatedByValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCreatedByValue.AutoSize = False
        Me.LblCreatedByValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCreatedByValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.LblCreatedByValue, 2)
        Me.LblCreatedByValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreatedByValue.Location = New System.Drawing.Point(400, 118)
        Me.LblCreatedByValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblCreatedByValue.Name = "LblCreatedByValue"
        Me.LblCreatedByValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCreatedByValue.Size = New System.Drawing.Size(127, 24)
        Me.LblCreatedByValue.TabIndex = 19
        Me.LblCreatedByValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCreatedByValue.Visible = False
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(74, 144)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 66)
        Me.LblNote.TabIndex = 14
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNote
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtNote, 8)
        Me.TxtNote.Location = New System.Drawing.Point(117, 147)
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(679, 50)
        Me.TxtNote.TabIndex = 11
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(600, 116)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 3
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStateValue
        '
        Me.LblStateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStateValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblStateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStateValue.Location = New System.Drawing.Point(649, 118)
        Me.LblStateValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblStateValue.Name = "LblStateValue"
        Me.LblStateValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStateValue.Size = New System.Drawing.Size(148, 24)
        Me.LblStateValue.TabIndex = 21
        Me.LblStateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDocument2
        '
        Me.LblDocument2.AutoSize = True
        Me.LblDocument2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument2.Location = New System.Drawing.Point(587, 0)
        Me.LblDocument2.Name = "LblDocument2"
        Me.LblDocument2.Size = New System.Drawing.Size(55, 28)
        Me.LblDocument2.TabIndex = 61
        Me.LblDocument2.Text = "ORDER 2"
        Me.LblDocument2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(347, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 2
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtOrder, 2)
        Me.TxtOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrder.Location = New System.Drawing.Point(399, 3)
        Me.TxtOrder.MaxLength = 32
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(131, 20)
        Me.TxtOrder.TabIndex = 1
        '
        'TabCustomer
        '
        Me.TabCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabCustomer.Controls.Add(Me.GrpStore)
        Me.TabCustomer.Controls.Add(Me.GrpDelivery)
        Me.TabCustomer.Controls.Add(Me.TableLayoutPanel3)
        Me.TabCustomer.Location = New System.Drawing.Point(4, 22)
        Me.TabCustomer.Name = "TabCustomer"
        Me.TabCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCustomer.Size = New System.Drawing.Size(860, 216)
        Me.TabCustomer.TabIndex = 1
        Me.TabCustomer.Text = "TabCustomer"
        '
        'GrpStore
        '
        Me.GrpStore.Controls.Add(Me.TableLayoutPanel5)
        Me.GrpStore.Location = New System.Drawing.Point(407, 44)
        Me.GrpStore.Name = "GrpStore"
        Me.GrpStore.Size = New System.Drawing.Size(408, 146)
        Me.GrpStore.TabIndex = 9
        Me.GrpStore.TabStop = False
        Me.GrpStore.Text = "GrpStore"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 241.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2Address, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.CmbStores2, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2City, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2Phone, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel6, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LblStore2CityValue, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtStore2Phone, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtStore2Address, 1, 3)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(396, 117)
        Me.TableLayoutPanel5.TabIndex = 7
        '
        'LblStore2Address
        '
        Me.LblStore2Address.AutoSize = True
        Me.LblStore2Address.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore2Address.Location = New System.Drawing.Point(51, 84)
        Me.LblStore2Address.Name = "LblStore2Address"
        Me.LblStore2Address.Size = New System.Drawing.Size(59, 33)
        Me.LblStore2Address.TabIndex = 23
        Me.LblStore2Address.Text = "ADDRESS"
        Me.LblStore2Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStore2
        '
        Me.LblStore2.AutoSize = True
        Me.LblStore2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore2.Location = New System.Drawing.Point(66, 0)
        Me.LblStore2.Name = "LblStore2"
        Me.LblStore2.Size = New System.Drawing.Size(44, 28)
        Me.LblStore2.TabIndex = 22
        Me.LblStore2.Text = "STORE"
        Me.LblStore2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStores2
        '
        Me.CmbStores2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStores2.DropDownWidth = 360
        Me.CmbStores2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStores2.FormattingEnabled = True
        Me.CmbStores2.Location = New System.Drawing.Point(116, 3)
        Me.CmbStores2.Name = "CmbStores2"
        Me.CmbStores2.Size = New System.Drawing.Size(233, 21)
        Me.CmbStores2.TabIndex = 7
        '
        'LblStore2City
        '
        Me.LblStore2City.AutoSize = True
        Me.LblStore2City.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore2City.Location = New System.Drawing.Point(79, 28)
        Me.LblStore2City.Name = "LblStore2City"
        Me.LblStore2City.Size = New System.Drawing.Size(31, 28)
        Me.LblStore2City.TabIndex = 24
        Me.LblStore2City.Text = "CITY"
        Me.LblStore2City.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStore2Phone
        '
        Me.LblStore2Phone.AutoSize = True
        Me.LblStore2Phone.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore2Phone.Location = New System.Drawing.Point(65, 56)
        Me.LblStore2Phone.Name = "LblStore2Phone"
        Me.LblStore2Phone.Size = New System.Drawing.Size(45, 28)
        Me.LblStore2Phone.TabIndex = 25
        Me.LblStore2Phone.Text = "PHONE"
        Me.LblStore2Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.BtnStore2CitiesSupr)
        Me.Panel6.Controls.Add(Me.BtnStore2Cities)
        Me.Panel6.Location = New System.Drawing.Point(356, 30)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(32, 24)
        Me.Panel6.TabIndex = 53
        '
        'BtnStore2CitiesSupr
        '
        Me.BtnStore2CitiesSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStore2CitiesSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnStore2CitiesSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStore2CitiesSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStore2CitiesSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnStore2CitiesSupr.Name = "BtnStore2CitiesSupr"
        Me.BtnStore2CitiesSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnStore2CitiesSupr.TabIndex = 10
        Me.BtnStore2CitiesSupr.Text = "-"
        Me.BtnStore2CitiesSupr.UseVisualStyleBackColor = True
        Me.BtnStore2CitiesSupr.Visible = False
        '
        'BtnStore2Cities
        '
        Me.BtnStore2Cities.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStore2Cities.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnStore2Cities.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStore2Cities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStore2Cities.Location = New System.Drawing.Point(0, 0)
        Me.BtnStore2Cities.Name = "BtnStore2Cities"
        Me.BtnStore2Cities.Size = New System.Drawing.Size(30, 24)
        Me.BtnStore2Cities.TabIndex = 10
        Me.BtnStore2Cities.Text = "..."
        Me.BtnStore2Cities.UseVisualStyleBackColor = True
        '
        'LblStore2CityValue
        '
        Me.LblStore2CityValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStore2CityValue.AutoSize = False
        Me.LblStore2CityValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStore2CityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStore2CityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStore2CityValue.Location = New System.Drawing.Point(117, 30)
        Me.LblStore2CityValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStore2CityValue.Name = "LblStore2CityValue"
        Me.LblStore2CityValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStore2CityValue.Size = New System.Drawing.Size(233, 24)
        Me.LblStore2CityValue.TabIndex = 54
        Me.LblStore2CityValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtStore2Phone
        '
        Me.TxtStore2Phone.Location = New System.Drawing.Point(116, 59)
        Me.TxtStore2Phone.MaxLength = 18
        Me.TxtStore2Phone.Name = "TxtStore2Phone"
        Me.TxtStore2Phone.Size = New System.Drawing.Size(93, 20)
        Me.TxtStore2Phone.TabIndex = 55
        '
        'TxtStore2Address
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.TxtStore2Address, 2)
        Me.TxtStore2Address.Location = New System.Drawing.Point(116, 87)
        Me.TxtStore2Address.MaxLength = 128
        Me.TxtStore2Address.Name = "TxtStore2Address"
        Me.TxtStore2Address.Size = New System.Drawing.Size(237, 20)
        Me.TxtStore2Address.TabIndex = 56
        '
        'GrpDelivery
        '
        Me.GrpDelivery.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpDelivery.Location = New System.Drawing.Point(7, 44)
        Me.GrpDelivery.Name = "GrpDelivery"
        Me.GrpDelivery.Size = New System.Drawing.Size(379, 146)
        Me.GrpDelivery.TabIndex = 8
        Me.GrpDelivery.TabStop = False
        Me.GrpDelivery.Text = "GrpDelivery"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 216.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LblStoreAddress, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.LblStoreCity, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CmbStores, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblStore, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblStorePhone, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.LblStoreCityValue, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel4, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtStorePhone, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtStoreAddress, 1, 3)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(367, 117)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'LblStoreAddress
        '
        Me.LblStoreAddress.AutoSize = True
        Me.LblStoreAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStoreAddress.Location = New System.Drawing.Point(51, 84)
        Me.LblStoreAddress.Name = "LblStoreAddress"
        Me.LblStoreAddress.Size = New System.Drawing.Size(59, 33)
        Me.LblStoreAddress.TabIndex = 25
        Me.LblStoreAddress.Text = "ADDRESS"
        Me.LblStoreAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStoreCity
        '
        Me.LblStoreCity.AutoSize = True
        Me.LblStoreCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStoreCity.Location = New System.Drawing.Point(79, 28)
        Me.LblStoreCity.Name = "LblStoreCity"
        Me.LblStoreCity.Size = New System.Drawing.Size(31, 28)
        Me.LblStoreCity.TabIndex = 23
        Me.LblStoreCity.Text = "CITY"
        Me.LblStoreCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStores
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.CmbStores, 2)
        Me.CmbStores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStores.DropDownWidth = 360
        Me.CmbStores.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStores.FormattingEnabled = True
        Me.CmbStores.Location = New System.Drawing.Point(116, 3)
        Me.CmbStores.Name = "CmbStores"
        Me.CmbStores.Size = New System.Drawing.Size(245, 21)
        Me.CmbStores.TabIndex = 7
        '
        'LblStore
        '
        Me.LblStore.AutoSize = True
        Me.LblStore.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore.Location = New System.Drawing.Point(66, 0)
        Me.LblStore.Name = "LblStore"
        Me.LblStore.Size = New System.Drawing.Size(44, 28)
        Me.LblStore.TabIndex = 22
        Me.LblStore.Text = "STORE"
        Me.LblStore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStorePhone
        '
        Me.LblStorePhone.AutoSize = True
        Me.LblStorePhone.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStorePhone.Location = New System.Drawing.Point(65, 56)
        Me.LblStorePhone.Name = "LblStorePhone"
        Me.LblStorePhone.Size = New System.Drawing.Size(45, 28)
        Me.LblStorePhone.TabIndex = 24
        Me.LblStorePhone.Text = "PHONE"
        Me.LblStorePhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStoreCityValue
        '
        Me.LblStoreCityValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStoreCityValue.AutoSize = False
        Me.LblStoreCityValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStoreCityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStoreCityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStoreCityValue.Location = New System.Drawing.Point(117, 30)
        Me.LblStoreCityValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStoreCityValue.Name = "LblStoreCityValue"
        Me.LblStoreCityValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStoreCityValue.Size = New System.Drawing.Size(208, 24)
        Me.LblStoreCityValue.TabIndex = 51
        Me.LblStoreCityValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnStoreCitiesSupr)
        Me.Panel4.Controls.Add(Me.BtnStoreCities)
        Me.Panel4.Location = New System.Drawing.Point(331, 30)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(32, 24)
        Me.Panel4.TabIndex = 52
        '
        'BtnStoreCitiesSupr
        '
        Me.BtnStoreCitiesSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStoreCitiesSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnStoreCitiesSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStoreCitiesSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStoreCitiesSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnStoreCitiesSupr.Name = "BtnStoreCitiesSupr"
        Me.BtnStoreCitiesSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnStoreCitiesSupr.TabIndex = 10
        Me.BtnStoreCitiesSupr.Text = "-"
        Me.BtnStoreCitiesSupr.UseVisualStyleBackColor = True
        Me.BtnStoreCitiesSupr.Visible = False
        '
        'BtnStoreCities
        '
        Me.BtnStoreCities.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStoreCities.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnStoreCities.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStoreCities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStoreCities.Location = New System.Drawing.Point(0, 0)
        Me.BtnStoreCities.Name = "BtnStoreCities"
        Me.BtnStoreCities.Size = New System.Drawing.Size(30, 24)
        Me.BtnStoreCities.TabIndex = 10
        Me.BtnStoreCities.Text = "..."
        Me.BtnStoreCities.UseVisualStyleBackColor = True
        '
        'TxtStorePhone
        '
        Me.TxtStorePhone.Location = New System.Drawing.Point(116, 59)
        Me.TxtStorePhone.MaxLength = 18
        Me.TxtStorePhone.Name = "TxtStorePhone"
        Me.TxtStorePhone.Size = New System.Drawing.Size(93, 20)
        Me.TxtStorePhone.TabIndex = 53
        '
        'TxtStoreAddress
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.TxtStoreAddress, 2)
        Me.TxtStoreAddress.Location = New System.Drawing.Point(116, 87)
        Me.TxtStoreAddress.MaxLength = 128
        Me.TxtStoreAddress.Name = "TxtStoreAddress"
        Me.TxtStoreAddress.Size = New System.Drawing.Size(237, 20)
        Me.TxtStoreAddress.TabIndex = 54
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 241.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 239.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblCustomer, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCustomerValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblNit, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblNitValue, 4, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(7, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(759, 32)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(41, 0)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 32)
        Me.LblCustomer.TabIndex = 4
        Me.LblCustomer.Text = "CUSTOMER"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(116, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(233, 25)
        Me.LblCustomerValue.TabIndex = 38
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel5.Controls.Add(Me.BtnCustomers)
        Me.Panel5.Location = New System.Drawing.Point(355, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(42, 24)
        Me.Panel5.TabIndex = 37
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
        Me.BtnCustomersSupr.TabIndex = 5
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
        'LblNit
        '
        Me.LblNit.AutoSize = True
        Me.LblNit.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNit.Location = New System.Drawing.Point(492, 0)
        Me.LblNit.Name = "LblNit"
        Me.LblNit.Size = New System.Drawing.Size(25, 32)
        Me.LblNit.TabIndex = 39
        Me.LblNit.Text = "NIT"
        Me.LblNit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNitValue
        '
        Me.LblNitValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNitValue.AutoSize = False
        Me.LblNitValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblNitValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNitValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNitValue.Location = New System.Drawing.Point(524, 2)
        Me.LblNitValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblNitValue.Name = "LblNitValue"
        Me.LblNitValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblNitValue.Size = New System.Drawing.Size(231, 25)
        Me.LblNitValue.TabIndex = 40
        Me.LblNitValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabInfo
        '
        Me.TabInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabInfo.Controls.Add(Me.Panel7)
        Me.TabInfo.Controls.Add(Me.TableLayoutPanel6)
        Me.TabInfo.Location = New System.Drawing.Point(4, 22)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Size = New System.Drawing.Size(860, 216)
        Me.TabInfo.TabIndex = 2
        Me.TabInfo.Text = "TabInfo"
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(69, 114)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(229, 100)
        Me.Panel7.TabIndex = 60
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.81818!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblCarrierType, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtTrackingNumber, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblTrackingNumber, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbTransporte, 1, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(4, 6)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(715, 49)
        Me.TableLayoutPanel6.TabIndex = 59
        '
        'lblCarrierType
        '
        Me.lblCarrierType.AutoSize = True
        Me.lblCarrierType.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCarrierType.Location = New System.Drawing.Point(98, 0)
        Me.lblCarrierType.Name = "lblCarrierType"
        Me.lblCarrierType.Size = New System.Drawing.Size(61, 24)
        Me.lblCarrierType.TabIndex = 25
        Me.lblCarrierType.Text = "CarrierType"
        Me.lblCarrierType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTrackingNumber
        '
        Me.txtTrackingNumber.Location = New System.Drawing.Point(554, 3)
        Me.txtTrackingNumber.MaxLength = 128
        Me.txtTrackingNumber.Name = "txtTrackingNumber"
        Me.txtTrackingNumber.Size = New System.Drawing.Size(158, 20)
        Me.txtTrackingNumber.TabIndex = 58
        '
        'lblTrackingNumber
        '
        Me.lblTrackingNumber.AutoSize = True
        Me.lblTrackingNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTrackingNumber.Location = New System.Drawing.Point(468, 0)
        Me.lblTrackingNumber.Name = "lblTrackingNumber"
        Me.lblTrackingNumber.Size = New System.Drawing.Size(80, 24)
        Me.lblTrackingNumber.TabIndex = 57
        Me.lblTrackingNumber.Text = "TrackigNumber"
        Me.lblTrackingNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTransporte
        '
        Me.cmbTransporte.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmbTransporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransporte.DropDownWidth = 360
        Me.cmbTransporte.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbTransporte.FormattingEnabled = True
        Me.cmbTransporte.Location = New System.Drawing.Point(165, 3)
        Me.cmbTransporte.Name = "cmbTransporte"
        Me.cmbTransporte.Size = New System.Drawing.Size(156, 21)
        Me.cmbTransporte.TabIndex = 23
        '
        'CreateEditTobOutboundOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.Panel3)
        Me.MinimizeBox = False
        Me.Name = "CreateEditTobOutboundOrdersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTibInboundOrdersForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.PnlItems.ResumeLayout(False)
        Me.PnlItems.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabCustomer.ResumeLayout(False)
        Me.GrpStore.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GrpDelivery.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TabInfo.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
