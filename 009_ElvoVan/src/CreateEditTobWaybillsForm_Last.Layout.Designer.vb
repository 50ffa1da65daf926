Partial Class CreateEditTobWaybillsForm_Last
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTobWaybillsForm_Last))
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TxtReference = New System.Windows.Forms.TextBox()
        Me.LblReference = New System.Windows.Forms.Label()
        Me.TxtCost = New System.Windows.Forms.TextBox()
        Me.LblCost = New System.Windows.Forms.Label()
        Me.TxtContent = New System.Windows.Forms.TextBox()
        Me.LblContent = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblSerial = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.TxtSerial = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.GrpFrom = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCitySrc = New System.Windows.Forms.Label()
        Me.LblOwnerAddress = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblOwnerUid = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.TxtOwnerUid = New System.Windows.Forms.TextBox()
        Me.LblOwnerDiv = New System.Windows.Forms.Label()
        Me.TxtOwnerDiv = New System.Windows.Forms.TextBox()
        Me.LblOwnerPhone = New System.Windows.Forms.Label()
        Me.TxtOwnerPhone = New System.Windows.Forms.TextBox()
        Me.TxtOwnerAddress = New System.Windows.Forms.TextBox()
        Me.LblCitySrcValue = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnCitiesSrcSupr = New System.Windows.Forms.Button()
        Me.BtnCitiesSrc = New System.Windows.Forms.Button()
        Me.GrpTo = New System.Windows.Forms.GroupBox()
        Me.GrpStoreDst = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCityDst = New System.Windows.Forms.Label()
        Me.LblStoreDst = New System.Windows.Forms.Label()
        Me.LblAddressDst = New System.Windows.Forms.Label()
        Me.CmbStoreDst = New System.Windows.Forms.ComboBox()
        Me.LblCityDstValue = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnCitiesDstSupr = New System.Windows.Forms.Button()
        Me.BtnCitiesDst = New System.Windows.Forms.Button()
        Me.LblPhoneDst = New System.Windows.Forms.Label()
        Me.TxtPhoneDst = New System.Windows.Forms.TextBox()
        Me.TxtAddressDst = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.TxtCustomerUid = New System.Windows.Forms.TextBox()
        Me.LblCustomerUid = New System.Windows.Forms.Label()
        Me.LblCustomerDiv = New System.Windows.Forms.Label()
        Me.TxtCustomerDiv = New System.Windows.Forms.TextBox()
        Me.GrpDelivery = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCityDelivery = New System.Windows.Forms.Label()
        Me.LblStoreDelivery = New System.Windows.Forms.Label()
        Me.LblAddressDelivery = New System.Windows.Forms.Label()
        Me.CmbStoresDelivery = New System.Windows.Forms.ComboBox()
        Me.LblCityDeliveryValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnCitiesDeliverySupr = New System.Windows.Forms.Button()
        Me.BtnCitiesDelivery = New System.Windows.Forms.Button()
        Me.LbPhoneDelivery = New System.Windows.Forms.Label()
        Me.TxtPhoneDelivery = New System.Windows.Forms.TextBox()
        Me.TxtAddressDelivery = New System.Windows.Forms.TextBox()
        Me.GrpPlant = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPayType = New System.Windows.Forms.Label()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.LblPlantValue = New System.Windows.Forms.Label()
        Me.CmbPayType = New System.Windows.Forms.ComboBox()
        Me.CmbContetType = New System.Windows.Forms.ComboBox()
        Me.LblContentType = New System.Windows.Forms.Label()
        Me.PnlItems = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsView = New System.Windows.Forms.ToolStripSplitButton()
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrdenarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDeletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAdd = New System.Windows.Forms.ToolStripSplitButton()
        Me.PackingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsDelete = New System.Windows.Forms.ToolStripButton()
        Me.TabWayBills = New System.Windows.Forms.TabControl()
        Me.TabPackingSlip = New System.Windows.Forms.TabPage()
        Me.GrpOrder = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOrderNote = New System.Windows.Forms.Label()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.LblOrderIdValue = New System.Windows.Forms.Label()
        Me.LblOrderValue = New System.Windows.Forms.Label()
        Me.LblOrderCustomerValue = New System.Windows.Forms.Label()
        Me.LblOrderStoreValue = New System.Windows.Forms.Label()
        Me.LblOrderNoteValue = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.LblOrderCustomer = New System.Windows.Forms.Label()
        Me.LblOrderStore = New System.Windows.Forms.Label()
        Me.GrpPackingSlip = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.BtnPackingSlipSupr = New System.Windows.Forms.Button()
        Me.BtnPackingSlip = New System.Windows.Forms.Button()
        Me.LblReceiver = New System.Windows.Forms.Label()
        Me.LblPackingSlipValue = New System.Windows.Forms.Label()
        Me.LblPackingSlipDateValue = New System.Windows.Forms.Label()
        Me.LblIssuer = New System.Windows.Forms.Label()
        Me.LblIssuerValue = New System.Windows.Forms.Label()
        Me.LblReceiverValue = New System.Windows.Forms.Label()
        Me.LblPackingSlipDate = New System.Windows.Forms.Label()
        Me.TabPlants = New System.Windows.Forms.TabPage()
        Me.TabFrom = New System.Windows.Forms.TabPage()
        Me.TabTo = New System.Windows.Forms.TabPage()
        Me.Panel5.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GrpFrom.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GrpTo.SuspendLayout()
        Me.GrpStoreDst.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GrpDelivery.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GrpPlant.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlItems.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabWayBills.SuspendLayout()
        Me.TabPackingSlip.SuspendLayout()
        Me.GrpOrder.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GrpPackingSlip.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPlants.SuspendLayout()
        Me.TabFrom.SuspendLayout()
        Me.TabTo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel5.Controls.Add(Me.BtnCustomers)
        Me.Panel5.Location = New System.Drawing.Point(310, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(37, 26)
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
        Me.BtnCustomersSupr.Size = New System.Drawing.Size(30, 26)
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
        Me.BtnCustomers.Size = New System.Drawing.Size(30, 26)
        Me.BtnCustomers.TabIndex = 4
        Me.BtnCustomers.Text = "..."
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(878, 38)
        Me.PnlHeader.TabIndex = 26
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(878, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(526, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 32)
        Me.Panel1.TabIndex = 4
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
        Me.Panel3.Location = New System.Drawing.Point(0, 569)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(878, 24)
        Me.Panel3.TabIndex = 25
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
        'TxtReference
        '
        Me.TxtReference.Location = New System.Drawing.Point(480, 53)
        Me.TxtReference.Name = "TxtReference"
        Me.TxtReference.Size = New System.Drawing.Size(100, 20)
        Me.TxtReference.TabIndex = 25
        '
        'LblReference
        '
        Me.LblReference.AutoSize = True
        Me.LblReference.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblReference.Location = New System.Drawing.Point(409, 50)
        Me.LblReference.Name = "LblReference"
        Me.LblReference.Size = New System.Drawing.Size(65, 30)
        Me.LblReference.TabIndex = 21
        Me.LblReference.Text = "REFERNCE"
        Me.LblReference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCost
        '
        Me.TxtCost.Location = New System.Drawing.Point(274, 53)
        Me.TxtCost.Name = "TxtCost"
        Me.TxtCost.Size = New System.Drawing.Size(89, 20)
        Me.TxtCost.TabIndex = 24
        '
        'LblCost
        '
        Me.LblCost.AutoSize = True
        Me.LblCost.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCost.Location = New System.Drawing.Point(232, 50)
        Me.LblCost.Name = "LblCost"
        Me.LblCost.Size = New System.Drawing.Size(36, 30)
        Me.LblCost.TabIndex = 24
        Me.LblCost.Text = "COST"
        Me.LblCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtContent
        '
        Me.TxtContent.Location = New System.Drawing.Point(83, 53)
        Me.TxtContent.Name = "TxtContent"
        Me.TxtContent.Size = New System.Drawing.Size(94, 20)
        Me.TxtContent.TabIndex = 23
        '
        'LblContent
        '
        Me.LblContent.AutoSize = True
        Me.LblContent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblContent.Location = New System.Drawing.Point(18, 50)
        Me.LblContent.Name = "LblContent"
        Me.LblContent.Size = New System.Drawing.Size(59, 30)
        Me.LblContent.TabIndex = 25
        Me.LblContent.Text = "CONTENT"
        Me.LblContent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.LblId, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LblSerial, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LblIdValue, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TxtSerial, 1, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(354, 44)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(481, 29)
        Me.TableLayoutPanel6.TabIndex = 8
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(299, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 29)
        Me.LblId.TabIndex = 19
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSerial
        '
        Me.LblSerial.AutoSize = True
        Me.LblSerial.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSerial.Location = New System.Drawing.Point(52, 0)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(45, 29)
        Me.LblSerial.TabIndex = 20
        Me.LblSerial.Text = "SERIAL"
        Me.LblSerial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIdValue
        '
        Me.LblIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIdValue.AutoSize = False
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdValue.Location = New System.Drawing.Point(324, 2)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIdValue.Size = New System.Drawing.Size(153, 25)
        Me.LblIdValue.TabIndex = 18
        Me.LblIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSerial
        '
        Me.TxtSerial.Location = New System.Drawing.Point(103, 3)
        Me.TxtSerial.MaxLength = 18
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(100, 20)
        Me.TxtSerial.TabIndex = 21
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.AutoSize = True
        Me.LblPackingSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlip.Location = New System.Drawing.Point(30, 0)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(80, 28)
        Me.LblPackingSlip.TabIndex = 20
        Me.LblPackingSlip.Text = "PACKING SLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 379.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtReference, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblNote, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtCost, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtNote, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtContent, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblReference, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblContent, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCost, 2, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 471)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(856, 80)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(40, 0)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 50)
        Me.LblNote.TabIndex = 21
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNote
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtNote, 5)
        Me.TxtNote.Location = New System.Drawing.Point(83, 3)
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(770, 43)
        Me.TxtNote.TabIndex = 22
        '
        'GrpFrom
        '
        Me.GrpFrom.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpFrom.Location = New System.Drawing.Point(6, 6)
        Me.GrpFrom.Name = "GrpFrom"
        Me.GrpFrom.Size = New System.Drawing.Size(800, 150)
        Me.GrpFrom.TabIndex = 3
        Me.GrpFrom.TabStop = False
        Me.GrpFrom.Text = "From"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblCitySrc, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerAddress, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerUid, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtOwnerUid, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerDiv, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtOwnerDiv, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerPhone, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtOwnerPhone, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtOwnerAddress, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCitySrcValue, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel6, 3, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(557, 115)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblCitySrc
        '
        Me.LblCitySrc.AutoSize = True
        Me.LblCitySrc.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCitySrc.Location = New System.Drawing.Point(78, 56)
        Me.LblCitySrc.Name = "LblCitySrc"
        Me.LblCitySrc.Size = New System.Drawing.Size(31, 28)
        Me.LblCitySrc.TabIndex = 50
        Me.LblCitySrc.Text = "CITY"
        Me.LblCitySrc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerAddress
        '
        Me.LblOwnerAddress.AutoSize = True
        Me.LblOwnerAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwnerAddress.Location = New System.Drawing.Point(50, 84)
        Me.LblOwnerAddress.Name = "LblOwnerAddress"
        Me.LblOwnerAddress.Size = New System.Drawing.Size(59, 31)
        Me.LblOwnerAddress.TabIndex = 6
        Me.LblOwnerAddress.Text = "ADDRESS"
        Me.LblOwnerAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(60, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 5
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerUid
        '
        Me.LblOwnerUid.AutoSize = True
        Me.LblOwnerUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwnerUid.Location = New System.Drawing.Point(83, 28)
        Me.LblOwnerUid.Name = "LblOwnerUid"
        Me.LblOwnerUid.Size = New System.Drawing.Size(26, 28)
        Me.LblOwnerUid.TabIndex = 7
        Me.LblOwnerUid.Text = "UID"
        Me.LblOwnerUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblOwnerValue, 5)
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(116, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(420, 24)
        Me.LblOwnerValue.TabIndex = 18
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOwnerUid
        '
        Me.TxtOwnerUid.Location = New System.Drawing.Point(115, 31)
        Me.TxtOwnerUid.Name = "TxtOwnerUid"
        Me.TxtOwnerUid.Size = New System.Drawing.Size(100, 20)
        Me.TxtOwnerUid.TabIndex = 3
        '
        'LblOwnerDiv
        '
        Me.LblOwnerDiv.AutoSize = True
        Me.LblOwnerDiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwnerDiv.Location = New System.Drawing.Point(251, 28)
        Me.LblOwnerDiv.Name = "LblOwnerDiv"
        Me.LblOwnerDiv.Size = New System.Drawing.Size(25, 28)
        Me.LblOwnerDiv.TabIndex = 21
        Me.LblOwnerDiv.Text = "DIV"
        Me.LblOwnerDiv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOwnerDiv
        '
        Me.TxtOwnerDiv.Location = New System.Drawing.Point(282, 31)
        Me.TxtOwnerDiv.Name = "TxtOwnerDiv"
        Me.TxtOwnerDiv.Size = New System.Drawing.Size(29, 20)
        Me.TxtOwnerDiv.TabIndex = 4
        '
        'LblOwnerPhone
        '
        Me.LblOwnerPhone.AutoSize = True
        Me.LblOwnerPhone.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwnerPhone.Location = New System.Drawing.Point(382, 56)
        Me.LblOwnerPhone.Name = "LblOwnerPhone"
        Me.LblOwnerPhone.Size = New System.Drawing.Size(45, 28)
        Me.LblOwnerPhone.TabIndex = 23
        Me.LblOwnerPhone.Text = "PHONE"
        Me.LblOwnerPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOwnerPhone
        '
        Me.TxtOwnerPhone.Location = New System.Drawing.Point(433, 59)
        Me.TxtOwnerPhone.Name = "TxtOwnerPhone"
        Me.TxtOwnerPhone.Size = New System.Drawing.Size(102, 20)
        Me.TxtOwnerPhone.TabIndex = 5
        '
        'TxtOwnerAddress
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtOwnerAddress, 5)
        Me.TxtOwnerAddress.Location = New System.Drawing.Point(115, 87)
        Me.TxtOwnerAddress.Name = "TxtOwnerAddress"
        Me.TxtOwnerAddress.Size = New System.Drawing.Size(422, 20)
        Me.TxtOwnerAddress.TabIndex = 6
        '
        'LblCitySrcValue
        '
        Me.LblCitySrcValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCitySrcValue.AutoSize = False
        Me.LblCitySrcValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCitySrcValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblCitySrcValue, 2)
        Me.LblCitySrcValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCitySrcValue.Location = New System.Drawing.Point(116, 58)
        Me.LblCitySrcValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCitySrcValue.Name = "LblCitySrcValue"
        Me.LblCitySrcValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCitySrcValue.Size = New System.Drawing.Size(159, 24)
        Me.LblCitySrcValue.TabIndex = 51
        Me.LblCitySrcValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.BtnCitiesSrcSupr)
        Me.Panel6.Controls.Add(Me.BtnCitiesSrc)
        Me.Panel6.Location = New System.Drawing.Point(281, 58)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(40, 24)
        Me.Panel6.TabIndex = 52
        '
        'BtnCitiesSrcSupr
        '
        Me.BtnCitiesSrcSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesSrcSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesSrcSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesSrcSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesSrcSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCitiesSrcSupr.Name = "BtnCitiesSrcSupr"
        Me.BtnCitiesSrcSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnCitiesSrcSupr.TabIndex = 10
        Me.BtnCitiesSrcSupr.Text = "-"
        Me.BtnCitiesSrcSupr.UseVisualStyleBackColor = True
        Me.BtnCitiesSrcSupr.Visible = False
        '
        'BtnCitiesSrc
        '
        Me.BtnCitiesSrc.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesSrc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesSrc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesSrc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesSrc.Location = New System.Drawing.Point(0, 0)
        Me.BtnCitiesSrc.Name = "BtnCitiesSrc"
        Me.BtnCitiesSrc.Size = New System.Drawing.Size(30, 24)
        Me.BtnCitiesSrc.TabIndex = 10
        Me.BtnCitiesSrc.Text = "..."
        Me.BtnCitiesSrc.UseVisualStyleBackColor = True
        '
        'GrpTo
        '
        Me.GrpTo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrpTo.Controls.Add(Me.GrpStoreDst)
        Me.GrpTo.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpTo.Controls.Add(Me.GrpDelivery)
        Me.GrpTo.Location = New System.Drawing.Point(11, 3)
        Me.GrpTo.Name = "GrpTo"
        Me.GrpTo.Size = New System.Drawing.Size(800, 185)
        Me.GrpTo.TabIndex = 6
        Me.GrpTo.TabStop = False
        Me.GrpTo.Text = "To"
        '
        'GrpStoreDst
        '
        Me.GrpStoreDst.Controls.Add(Me.TableLayoutPanel9)
        Me.GrpStoreDst.Location = New System.Drawing.Point(410, 51)
        Me.GrpStoreDst.Name = "GrpStoreDst"
        Me.GrpStoreDst.Size = New System.Drawing.Size(370, 130)
        Me.GrpStoreDst.TabIndex = 50
        Me.GrpStoreDst.TabStop = False
        Me.GrpStoreDst.Text = "Store"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 209.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.LblCityDst, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.LblStoreDst, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.LblAddressDst, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.CmbStoreDst, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.LblCityDstValue, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Panel8, 2, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.LblPhoneDst, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.TxtPhoneDst, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.TxtAddressDst, 1, 3)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(6, 13)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 4
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(355, 112)
        Me.TableLayoutPanel9.TabIndex = 1
        '
        'LblCityDst
        '
        Me.LblCityDst.AutoSize = True
        Me.LblCityDst.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCityDst.Location = New System.Drawing.Point(60, 26)
        Me.LblCityDst.Name = "LblCityDst"
        Me.LblCityDst.Size = New System.Drawing.Size(31, 30)
        Me.LblCityDst.TabIndex = 49
        Me.LblCityDst.Text = "CITY"
        Me.LblCityDst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStoreDst
        '
        Me.LblStoreDst.AutoSize = True
        Me.LblStoreDst.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStoreDst.Location = New System.Drawing.Point(47, 0)
        Me.LblStoreDst.Name = "LblStoreDst"
        Me.LblStoreDst.Size = New System.Drawing.Size(44, 26)
        Me.LblStoreDst.TabIndex = 39
        Me.LblStoreDst.Text = "STORE"
        Me.LblStoreDst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAddressDst
        '
        Me.LblAddressDst.AutoSize = True
        Me.LblAddressDst.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAddressDst.Location = New System.Drawing.Point(32, 84)
        Me.LblAddressDst.Name = "LblAddressDst"
        Me.LblAddressDst.Size = New System.Drawing.Size(59, 28)
        Me.LblAddressDst.TabIndex = 20
        Me.LblAddressDst.Text = "ADDRESS"
        Me.LblAddressDst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStoreDst
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.CmbStoreDst, 3)
        Me.CmbStoreDst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStoreDst.DropDownWidth = 220
        Me.CmbStoreDst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStoreDst.FormattingEnabled = True
        Me.CmbStoreDst.Location = New System.Drawing.Point(97, 3)
        Me.CmbStoreDst.Name = "CmbStoreDst"
        Me.CmbStoreDst.Size = New System.Drawing.Size(237, 21)
        Me.CmbStoreDst.TabIndex = 9
        '
        'LblCityDstValue
        '
        Me.LblCityDstValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCityDstValue.AutoSize = False
        Me.LblCityDstValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCityDstValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityDstValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCityDstValue.Location = New System.Drawing.Point(98, 28)
        Me.LblCityDstValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityDstValue.Name = "LblCityDstValue"
        Me.LblCityDstValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCityDstValue.Size = New System.Drawing.Size(201, 25)
        Me.LblCityDstValue.TabIndex = 50
        Me.LblCityDstValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnCitiesDstSupr)
        Me.Panel8.Controls.Add(Me.BtnCitiesDst)
        Me.Panel8.Location = New System.Drawing.Point(305, 28)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(32, 26)
        Me.Panel8.TabIndex = 51
        '
        'BtnCitiesDstSupr
        '
        Me.BtnCitiesDstSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesDstSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesDstSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesDstSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesDstSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCitiesDstSupr.Name = "BtnCitiesDstSupr"
        Me.BtnCitiesDstSupr.Size = New System.Drawing.Size(30, 26)
        Me.BtnCitiesDstSupr.TabIndex = 10
        Me.BtnCitiesDstSupr.Text = "-"
        Me.BtnCitiesDstSupr.UseVisualStyleBackColor = True
        Me.BtnCitiesDstSupr.Visible = False
        '
        'BtnCitiesDst
        '
        Me.BtnCitiesDst.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesDst.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesDst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesDst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesDst.Location = New System.Drawing.Point(0, 0)
        Me.BtnCitiesDst.Name = "BtnCitiesDst"
        Me.BtnCitiesDst.Size = New System.Drawing.Size(30, 26)
        Me.BtnCitiesDst.TabIndex = 10
        Me.BtnCitiesDst.Text = "..."
        Me.BtnCitiesDst.UseVisualStyleBackColor = True
        '
        'LblPhoneDst
        '
        Me.LblPhoneDst.AutoSize = True
        Me.LblPhoneDst.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPhoneDst.Location = New System.Drawing.Point(46, 56)
        Me.LblPhoneDst.Name = "LblPhoneDst"
        Me.LblPhoneDst.Size = New System.Drawing.Size(45, 28)
        Me.LblPhoneDst.TabIndex = 46
        Me.LblPhoneDst.Text = "PHONE"
        Me.LblPhoneDst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPhoneDst
        '
        Me.TxtPhoneDst.Location = New System.Drawing.Point(97, 59)
        Me.TxtPhoneDst.MaxLength = 18
        Me.TxtPhoneDst.Name = "TxtPhoneDst"
        Me.TxtPhoneDst.Size = New System.Drawing.Size(93, 20)
        Me.TxtPhoneDst.TabIndex = 11
        '
        'TxtAddressDst
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.TxtAddressDst, 3)
        Me.TxtAddressDst.Location = New System.Drawing.Point(97, 87)
        Me.TxtAddressDst.MaxLength = 128
        Me.TxtAddressDst.Name = "TxtAddressDst"
        Me.TxtAddressDst.Size = New System.Drawing.Size(237, 20)
        Me.TxtAddressDst.TabIndex = 12
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 10
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomer, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomerValue, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel5, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtCustomerUid, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomerUid, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCustomerDiv, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtCustomerDiv, 8, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(787, 32)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(30, 0)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 32)
        Me.LblCustomer.TabIndex = 6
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
        Me.TableLayoutPanel4.SetColumnSpan(Me.LblCustomerValue, 3)
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(105, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(199, 25)
        Me.LblCustomerValue.TabIndex = 18
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCustomerUid
        '
        Me.TxtCustomerUid.Location = New System.Drawing.Point(451, 3)
        Me.TxtCustomerUid.Name = "TxtCustomerUid"
        Me.TxtCustomerUid.Size = New System.Drawing.Size(100, 20)
        Me.TxtCustomerUid.TabIndex = 7
        '
        'LblCustomerUid
        '
        Me.LblCustomerUid.AutoSize = True
        Me.LblCustomerUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomerUid.Location = New System.Drawing.Point(419, 0)
        Me.LblCustomerUid.Name = "LblCustomerUid"
        Me.LblCustomerUid.Size = New System.Drawing.Size(26, 32)
        Me.LblCustomerUid.TabIndex = 44
        Me.LblCustomerUid.Text = "UID"
        Me.LblCustomerUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomerDiv
        '
        Me.LblCustomerDiv.AutoSize = True
        Me.LblCustomerDiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomerDiv.Location = New System.Drawing.Point(579, 0)
        Me.LblCustomerDiv.Name = "LblCustomerDiv"
        Me.LblCustomerDiv.Size = New System.Drawing.Size(25, 32)
        Me.LblCustomerDiv.TabIndex = 43
        Me.LblCustomerDiv.Text = "DIV"
        Me.LblCustomerDiv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCustomerDiv
        '
        Me.TxtCustomerDiv.Location = New System.Drawing.Point(610, 3)
        Me.TxtCustomerDiv.Name = "TxtCustomerDiv"
        Me.TxtCustomerDiv.Size = New System.Drawing.Size(30, 20)
        Me.TxtCustomerDiv.TabIndex = 8
        '
        'GrpDelivery
        '
        Me.GrpDelivery.Controls.Add(Me.TableLayoutPanel5)
        Me.GrpDelivery.Location = New System.Drawing.Point(18, 51)
        Me.GrpDelivery.Name = "GrpDelivery"
        Me.GrpDelivery.Size = New System.Drawing.Size(371, 130)
        Me.GrpDelivery.TabIndex = 49
        Me.GrpDelivery.TabStop = False
        Me.GrpDelivery.Text = "Delivery"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 209.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LblCityDelivery, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LblStoreDelivery, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblAddressDelivery, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.CmbStoresDelivery, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblCityDeliveryValue, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel4, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LbPhoneDelivery, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtPhoneDelivery, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtAddressDelivery, 1, 3)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(7, 14)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(355, 112)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'LblCityDelivery
        '
        Me.LblCityDelivery.AutoSize = True
        Me.LblCityDelivery.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCityDelivery.Location = New System.Drawing.Point(60, 26)
        Me.LblCityDelivery.Name = "LblCityDelivery"
        Me.LblCityDelivery.Size = New System.Drawing.Size(31, 30)
        Me.LblCityDelivery.TabIndex = 49
        Me.LblCityDelivery.Text = "CITY"
        Me.LblCityDelivery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStoreDelivery
        '
        Me.LblStoreDelivery.AutoSize = True
        Me.LblStoreDelivery.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStoreDelivery.Location = New System.Drawing.Point(47, 0)
        Me.LblStoreDelivery.Name = "LblStoreDelivery"
        Me.LblStoreDelivery.Size = New System.Drawing.Size(44, 26)
        Me.LblStoreDelivery.TabIndex = 39
        Me.LblStoreDelivery.Text = "STORE"
        Me.LblStoreDelivery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAddressDelivery
        '
        Me.LblAddressDelivery.AutoSize = True
        Me.LblAddressDelivery.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAddressDelivery.Location = New System.Drawing.Point(32, 84)
        Me.LblAddressDelivery.Name = "LblAddressDelivery"
        Me.LblAddressDelivery.Size = New System.Drawing.Size(59, 28)
        Me.LblAddressDelivery.TabIndex = 20
        Me.LblAddressDelivery.Text = "ADDRESS"
        Me.LblAddressDelivery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStoresDelivery
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.CmbStoresDelivery, 3)
        Me.CmbStoresDelivery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStoresDelivery.DropDownWidth = 220
        Me.CmbStoresDelivery.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStoresDelivery.FormattingEnabled = True
        Me.CmbStoresDelivery.Location = New System.Drawing.Point(97, 3)
        Me.CmbStoresDelivery.Name = "CmbStoresDelivery"
        Me.CmbStoresDelivery.Size = New System.Drawing.Size(237, 21)
        Me.CmbStoresDelivery.TabIndex = 9
        '
        'LblCityDeliveryValue
        '
        Me.LblCityDeliveryValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCityDeliveryValue.AutoSize = False
        Me.LblCityDeliveryValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCityDeliveryValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityDeliveryValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCityDeliveryValue.Location = New System.Drawing.Point(98, 28)
        Me.LblCityDeliveryValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityDeliveryValue.Name = "LblCityDeliveryValue"
        Me.LblCityDeliveryValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCityDeliveryValue.Size = New System.Drawing.Size(201, 25)
        Me.LblCityDeliveryValue.TabIndex = 50
        Me.LblCityDeliveryValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnCitiesDeliverySupr)
        Me.Panel4.Controls.Add(Me.BtnCitiesDelivery)
        Me.Panel4.Location = New System.Drawing.Point(305, 28)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(32, 26)
        Me.Panel4.TabIndex = 51
        '
        'BtnCitiesDeliverySupr
        '
        Me.BtnCitiesDeliverySupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesDeliverySupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesDeliverySupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesDeliverySupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesDeliverySupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCitiesDeliverySupr.Name = "BtnCitiesDeliverySupr"
        Me.BtnCitiesDeliverySupr.Size = New System.Drawing.Size(30, 26)
        Me.BtnCitiesDeliverySupr.TabIndex = 10
        Me.BtnCitiesDeliverySupr.Text = "-"
        Me.BtnCitiesDeliverySupr.UseVisualStyleBackColor = True
        Me.BtnCitiesDeliverySupr.Visible = False
        '
        'BtnCitiesDelivery
        '
        Me.BtnCitiesDelivery.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesDelivery.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesDelivery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesDelivery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesDelivery.Location = New System.Drawing.Point(0, 0)
        Me.BtnCitiesDelivery.Name = "BtnCitiesDelivery"
        Me.BtnCitiesDelivery.Size = New System.Drawing.Size(30, 26)
        Me.BtnCitiesDelivery.TabIndex = 10
        Me.BtnCitiesDelivery.Text = "..."
        Me.BtnCitiesDelivery.UseVisualStyleBackColor = True
        '
        'LbPhoneDelivery
        '
        Me.LbPhoneDelivery.AutoSize = True
        Me.LbPhoneDelivery.Dock = System.Windows.Forms.DockStyle.Right
        Me.LbPhoneDelivery.Location = New System.Drawing.Point(46, 56)
        Me.LbPhoneDelivery.Name = "LbPhoneDelivery"
        Me.LbPhoneDelivery.Size = New System.Drawing.Size(45, 28)
        Me.LbPhoneDelivery.TabIndex = 46
        Me.LbPhoneDelivery.Text = "PHONE"
        Me.LbPhoneDelivery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPhoneDelivery
        '
        Me.TxtPhoneDelivery.Location = New System.Drawing.Point(97, 59)
        Me.TxtPhoneDelivery.MaxLength = 18
        Me.TxtPhoneDelivery.Name = "TxtPhoneDelivery"
        Me.TxtPhoneDelivery.Size = New System.Drawing.Size(93, 20)
        Me.TxtPhoneDelivery.TabIndex = 11
        '
        'TxtAddressDelivery
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.TxtAddressDelivery, 3)
        Me.TxtAddressDelivery.Location = New System.Drawing.Point(97, 87)
        Me.TxtAddressDelivery.MaxLength = 128
        Me.TxtAddressDelivery.Name = "TxtAddressDelivery"
        Me.TxtAddressDelivery.Size = New System.Drawing.Size(237, 20)
        Me.TxtAddressDelivery.TabIndex = 12
        '
        'GrpPlant
        '
        Me.GrpPlant.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpPlant.Location = New System.Drawing.Point(6, 6)
        Me.GrpPlant.Name = "GrpPlant"
        Me.GrpPlant.Size = New System.Drawing.Size(800, 150)
        Me.GrpPlant.TabIndex = 1
        Me.GrpPlant.TabStop = False
        Me.GrpPlant.Text = "Plant"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPayType, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlant, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlantValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPayType, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbContetType, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblContentType, 2, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(551, 54)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblPayType
        '
        Me.LblPayType.AutoSize = True
        Me.LblPayType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPayType.Location = New System.Drawing.Point(48, 28)
        Me.LblPayType.Name = "LblPayType"
        Me.LblPayType.Size = New System.Drawing.Size(59, 28)
        Me.LblPayType.TabIndex = 4
        Me.LblPayType.Text = "PAY TYPE"
        Me.LblPayType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlant
        '
        Me.LblPlant.AutoSize = True
        Me.LblPlant.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlant.Location = New System.Drawing.Point(65, 0)
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Size = New System.Drawing.Size(42, 28)
        Me.LblPlant.TabIndex = 3
        Me.LblPlant.Text = "PLANT"
        Me.LblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlantValue
        '
        Me.LblPlantValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlantValue.AutoSize = False
        Me.LblPlantValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlantValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblPlantValue, 3)
        Me.LblPlantValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantValue.Location = New System.Drawing.Point(114, 2)
        Me.LblPlantValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlantValue.Name = "LblPlantValue"
        Me.LblPlantValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPlantValue.Size = New System.Drawing.Size(420, 24)
        Me.LblPlantValue.TabIndex = 17
        Me.LblPlantValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPayType
        '
        Me.CmbPayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPayType.DropDownWidth = 200
        Me.CmbPayType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPayType.FormattingEnabled = True
        Me.CmbPayType.Location = New System.Drawing.Point(113, 31)
        Me.CmbPayType.Name = "CmbPayType"
        Me.CmbPayType.Size = New System.Drawing.Size(138, 21)
        Me.CmbPayType.TabIndex = 1
        '
        'CmbContetType
        '
        Me.CmbContetType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContetType.DropDownWidth = 200
        Me.CmbContetType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbContetType.FormattingEnabled = True
        Me.CmbContetType.Location = New System.Drawing.Point(394, 31)
        Me.CmbContetType.Name = "CmbContetType"
        Me.CmbContetType.Size = New System.Drawing.Size(138, 21)
        Me.CmbContetType.TabIndex = 2
        '
        'LblContentType
        '
        Me.LblContentType.AutoSize = True
        Me.LblContentType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblContentType.Location = New System.Drawing.Point(298, 28)
        Me.LblContentType.Name = "LblContentType"
        Me.LblContentType.Size = New System.Drawing.Size(90, 28)
        Me.LblContentType.TabIndex = 5
        Me.LblContentType.Text = "CONTENT TYPE"
        Me.LblContentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlItems
        '
        Me.PnlItems.Controls.Add(Me.DataGridView1)
        Me.PnlItems.Controls.Add(Me.StatusStrip1)
        Me.PnlItems.Controls.Add(Me.ToolStrip1)
        Me.PnlItems.Location = New System.Drawing.Point(10, 294)
        Me.PnlItems.Name = "PnlItems"
        Me.PnlItems.Size = New System.Drawing.Size(856, 166)
        Me.PnlItems.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(856, 119)
        Me.DataGridView1.TabIndex = 6
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 144)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(856, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsView, Me.TlsAdd, Me.TlsDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(856, 25)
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
        Me.TlsAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PackingToolStripMenuItem, Me.ProcessToolStripMenuItem})
        Me.TlsAdd.Enabled = False
        Me.TlsAdd.Image = CType(resources.GetObject("TlsAdd.Image"), System.Drawing.Image)
        Me.TlsAdd.ImageTransparentColor = System.Drawing.Color.Black
        Me.TlsAdd.Name = "TlsAdd"
        Me.TlsAdd.Size = New System.Drawing.Size(61, 22)
        Me.TlsAdd.Text = "Add"
        '
        'PackingToolStripMenuItem
        '
        Me.PackingToolStripMenuItem.Name = "PackingToolStripMenuItem"
        Me.PackingToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.PackingToolStripMenuItem.Text = "Packing"
        '
        'ProcessToolStripMenuItem
        '
        Me.ProcessToolStripMenuItem.Name = "ProcessToolStripMenuItem"
        Me.ProcessToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ProcessToolStripMenuItem.Text = "Process"
        Me.ProcessToolStripMenuItem.Visible = False
        '
        'TlsDelete
        '
        Me.TlsDelete.Enabled = False
        Me.TlsDelete.Image = CType(resources.GetObject("TlsDelete.Image"), System.Drawing.Image)
        Me.TlsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDelete.Name = "TlsDelete"
        Me.TlsDelete.Size = New System.Drawing.Size(60, 22)
        Me.TlsDelete.Text = "Delete"
        '
        'TabWayBills
        '
        Me.TabWayBills.Controls.Add(Me.TabPackingSlip)
        Me.TabWayBills.Controls.Add(Me.TabPlants)
        Me.TabWayBills.Controls.Add(Me.TabFrom)
        Me.TabWayBills.Controls.Add(Me.TabTo)
        Me.TabWayBills.Location = New System.Drawing.Point(10, 76)
        Me.TabWayBills.Name = "TabWayBills"
        Me.TabWayBills.SelectedIndex = 0
        Me.TabWayBills.Size = New System.Drawing.Size(856, 216)
        Me.TabWayBills.TabIndex = 28
        '
        'TabPackingSlip
        '
        Me.TabPackingSlip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPackingSlip.Controls.Add(Me.GrpOrder)
        Me.TabPackingSlip.Controls.Add(Me.GrpPackingSlip)
        Me.TabPackingSlip.Location = New System.Drawing.Point(4, 22)
        Me.TabPackingSlip.Name = "TabPackingSlip"
        Me.TabPackingSlip.Size = New System.Drawing.Size(848, 190)
        Me.TabPackingSlip.TabIndex = 3
        Me.TabPackingSlip.Text = "PackingSlip"
        '
        'GrpOrder
        '
        Me.GrpOrder.Controls.Add(Me.TableLayoutPanel8)
        Me.GrpOrder.Location = New System.Drawing.Point(443, 4)
        Me.GrpOrder.Name = "GrpOrder"
        Me.GrpOrder.Size = New System.Drawing.Size(370, 172)
        Me.GrpOrder.TabIndex = 48
        Me.GrpOrder.TabStop = False
        Me.GrpOrder.Text = "Order"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.97712!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.02288!))
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderNote, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderId, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderIdValue, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderValue, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderCustomerValue, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderStoreValue, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderNoteValue, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrder, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderCustomer, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.LblOrderStore, 0, 3)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(6, 16)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 5
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(358, 146)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'LblOrderNote
        '
        Me.LblOrderNote.AutoSize = True
        Me.LblOrderNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderNote.Location = New System.Drawing.Point(67, 112)
        Me.LblOrderNote.Name = "LblOrderNote"
        Me.LblOrderNote.Size = New System.Drawing.Size(37, 34)
        Me.LblOrderNote.TabIndex = 55
        Me.LblOrderNote.Text = "NOTE"
        Me.LblOrderNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblOrderNote.Visible = False
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Location = New System.Drawing.Point(86, 0)
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.Size = New System.Drawing.Size(18, 28)
        Me.LblOrderId.TabIndex = 39
        Me.LblOrderId.Text = "ID"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderIdValue
        '
        Me.LblOrderIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderIdValue.AutoSize = False
        Me.LblOrderIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderIdValue.Location = New System.Drawing.Point(111, 2)
        Me.LblOrderIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderIdValue.Name = "LblOrderIdValue"
        Me.LblOrderIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderIdValue.Size = New System.Drawing.Size(243, 24)
        Me.LblOrderIdValue.TabIndex = 47
        Me.LblOrderIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderValue
        '
        Me.LblOrderValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderValue.AutoSize = False
        Me.LblOrderValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderValue.Location = New System.Drawing.Point(111, 30)
        Me.LblOrderValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderValue.Name = "LblOrderValue"
        Me.LblOrderValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderValue.Size = New System.Drawing.Size(243, 24)
        Me.LblOrderValue.TabIndex = 48
        Me.LblOrderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOrderCustomerValue
        '
        Me.LblOrderCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderCustomerValue.AutoSize = False
        Me.LblOrderCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderCustomerValue.Location = New System.Drawing.Point(111, 58)
        Me.LblOrderCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderCustomerValue.Name = "LblOrderCustomerValue"
        Me.LblOrderCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderCustomerValue.Size = New System.Drawing.Size(243, 24)
        Me.LblOrderCustomerValue.TabIndex = 49
        Me.LblOrderCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOrderStoreValue
        '
        Me.LblOrderStoreValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderStoreValue.AutoSize = False
        Me.LblOrderStoreValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderStoreValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderStoreValue.Location = New System.Drawing.Point(111, 86)
        Me.LblOrderStoreValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderStoreValue.Name = "LblOrderStoreValue"
        Me.LblOrderStoreValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderStoreValue.Size = New System.Drawing.Size(243, 24)
        Me.LblOrderStoreValue.TabIndex = 50
        Me.LblOrderStoreValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOrderNoteValue
        '
        Me.LblOrderNoteValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderNoteValue.AutoSize = False
        Me.LblOrderNoteValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderNoteValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderNoteValue.Location = New System.Drawing.Point(111, 114)
        Me.LblOrderNoteValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderNoteValue.Name = "LblOrderNoteValue"
        Me.LblOrderNoteValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderNoteValue.Size = New System.Drawing.Size(243, 25)
        Me.LblOrderNoteValue.TabIndex = 51
        Me.LblOrderNoteValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblOrderNoteValue.Visible = False
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(58, 28)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 52
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderCustomer
        '
        Me.LblOrderCustomer.AutoSize = True
        Me.LblOrderCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderCustomer.Location = New System.Drawing.Point(36, 56)
        Me.LblOrderCustomer.Name = "LblOrderCustomer"
        Me.LblOrderCustomer.Size = New System.Drawing.Size(68, 28)
        Me.LblOrderCustomer.TabIndex = 53
        Me.LblOrderCustomer.Text = "CUSTOMER"
        Me.LblOrderCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderStore
        '
        Me.LblOrderStore.AutoSize = True
        Me.LblOrderStore.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderStore.Location = New System.Drawing.Point(60, 84)
        Me.LblOrderStore.Name = "LblOrderStore"
        Me.LblOrderStore.Size = New System.Drawing.Size(44, 28)
        Me.LblOrderStore.TabIndex = 54
        Me.LblOrderStore.Text = "STORE"
        Me.LblOrderStore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpPackingSlip
        '
        Me.GrpPackingSlip.Controls.Add(Me.TableLayoutPanel7)
        Me.GrpPackingSlip.Location = New System.Drawing.Point(18, 4)
        Me.GrpPackingSlip.Name = "GrpPackingSlip"
        Me.GrpPackingSlip.Size = New System.Drawing.Size(414, 172)
        Me.GrpPackingSlip.TabIndex = 0
        Me.GrpPackingSlip.TabStop = False
        Me.GrpPackingSlip.Text = "PackingSlip"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 244.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Panel7, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblReceiver, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPackingSlip, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPackingSlipValue, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPackingSlipDateValue, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LblIssuer, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.LblIssuerValue, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.LblReceiverValue, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPackingSlipDate, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(12, 15)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(396, 117)
        Me.TableLayoutPanel7.TabIndex = 39
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnPackingSlipSupr)
        Me.Panel7.Controls.Add(Me.BtnPackingSlip)
        Me.Panel7.Location = New System.Drawing.Point(359, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(33, 24)
        Me.Panel7.TabIndex = 45
        '
        'BtnPackingSlipSupr
        '
        Me.BtnPackingSlipSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPackingSlipSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPackingSlipSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPackingSlipSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPackingSlipSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPackingSlipSupr.Name = "BtnPackingSlipSupr"
        Me.BtnPackingSlipSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPackingSlipSupr.TabIndex = 4
        Me.BtnPackingSlipSupr.Text = "-"
        Me.BtnPackingSlipSupr.UseVisualStyleBackColor = True
        Me.BtnPackingSlipSupr.Visible = False
        '
        'BtnPackingSlip
        '
        Me.BtnPackingSlip.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPackingSlip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPackingSlip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPackingSlip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPackingSlip.Location = New System.Drawing.Point(0, 0)
        Me.BtnPackingSlip.Name = "BtnPackingSlip"
        Me.BtnPackingSlip.Size = New System.Drawing.Size(30, 24)
        Me.BtnPackingSlip.TabIndex = 4
        Me.BtnPackingSlip.Text = "..."
        Me.BtnPackingSlip.UseVisualStyleBackColor = True
        '
        'LblReceiver
        '
        Me.LblReceiver.AutoSize = True
        Me.LblReceiver.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblReceiver.Location = New System.Drawing.Point(49, 84)
        Me.LblReceiver.Name = "LblReceiver"
        Me.LblReceiver.Size = New System.Drawing.Size(61, 33)
        Me.LblReceiver.TabIndex = 43
        Me.LblReceiver.Text = "RECEIVER"
        Me.LblReceiver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPackingSlipValue
        '
        Me.LblPackingSlipValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPackingSlipValue.AutoSize = False
        Me.LblPackingSlipValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPackingSlipValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPackingSlipValue.Location = New System.Drawing.Point(117, 2)
        Me.LblPackingSlipValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPackingSlipValue.Name = "LblPackingSlipValue"
        Me.LblPackingSlipValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPackingSlipValue.Size = New System.Drawing.Size(236, 24)
        Me.LblPackingSlipValue.TabIndex = 38
        Me.LblPackingSlipValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPackingSlipDateValue
        '
        Me.LblPackingSlipDateValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPackingSlipDateValue.AutoSize = False
        Me.LblPackingSlipDateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPackingSlipDateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel7.SetColumnSpan(Me.LblPackingSlipDateValue, 2)
        Me.LblPackingSlipDateValue.Location = New System.Drawing.Point(117, 30)
        Me.LblPackingSlipDateValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPackingSlipDateValue.Name = "LblPackingSlipDateValue"
        Me.LblPackingSlipDateValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPackingSlipDateValue.Size = New System.Drawing.Size(275, 24)
        Me.LblPackingSlipDateValue.TabIndex = 40
        Me.LblPackingSlipDateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIssuer
        '
        Me.LblIssuer.AutoSize = True
        Me.LblIssuer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblIssuer.Location = New System.Drawing.Point(63, 56)
        Me.LblIssuer.Name = "LblIssuer"
        Me.LblIssuer.Size = New System.Drawing.Size(47, 28)
        Me.LblIssuer.TabIndex = 41
        Me.LblIssuer.Text = "ISSUER"
        Me.LblIssuer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIssuerValue
        '
        Me.LblIssuerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIssuerValue.AutoSize = False
        Me.LblIssuerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIssuerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel7.SetColumnSpan(Me.LblIssuerValue, 2)
        Me.LblIssuerValue.Location = New System.Drawing.Point(117, 58)
        Me.LblIssuerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIssuerValue.Name = "LblIssuerValue"
        Me.LblIssuerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIssuerValue.Size = New System.Drawing.Size(275, 24)
        Me.LblIssuerValue.TabIndex = 42
        Me.LblIssuerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblReceiverValue
        '
        Me.LblReceiverValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReceiverValue.AutoSize = False
        Me.LblReceiverValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblReceiverValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel7.SetColumnSpan(Me.LblReceiverValue, 2)
        Me.LblReceiverValue.Location = New System.Drawing.Point(117, 86)
        Me.LblReceiverValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblReceiverValue.Name = "LblReceiverValue"
        Me.LblReceiverValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblReceiverValue.Size = New System.Drawing.Size(275, 25)
        Me.LblReceiverValue.TabIndex = 44
        Me.LblReceiverValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPackingSlipDate
        '
        Me.LblPackingSlipDate.AutoSize = True
        Me.LblPackingSlipDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlipDate.Location = New System.Drawing.Point(30, 28)
        Me.LblPackingSlipDate.Name = "LblPackingSlipDate"
        Me.LblPackingSlipDate.Size = New System.Drawing.Size(80, 28)
        Me.LblPackingSlipDate.TabIndex = 46
        Me.LblPackingSlipDate.Text = "PACKING SLIP DATE"
        Me.LblPackingSlipDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPlants
        '
        Me.TabPlants.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPlants.Controls.Add(Me.GrpPlant)
        Me.TabPlants.Location = New System.Drawing.Point(4, 22)
        Me.TabPlants.Name = "TabPlants"
        Me.TabPlants.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPlants.Size = New System.Drawing.Size(848, 190)
        Me.TabPlants.TabIndex = 0
        Me.TabPlants.Text = "Plants"
        '
        'TabFrom
        '
        Me.TabFrom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabFrom.Controls.Add(Me.GrpFrom)
        Me.TabFrom.Location = New System.Drawing.Point(4, 22)
        Me.TabFrom.Name = "TabFrom"
        Me.TabFrom.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFrom.Size = New System.Drawing.Size(848, 190)
        Me.TabFrom.TabIndex = 1
        Me.TabFrom.Text = "From"
        '
        'TabTo
        '
        Me.TabTo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabTo.Controls.Add(Me.GrpTo)
        Me.TabTo.Location = New System.Drawing.Point(4, 22)
        Me.TabTo.Name = "TabTo"
        Me.TabTo.Size = New System.Drawing.Size(848, 190)
        Me.TabTo.TabIndex = 2
        Me.TabTo.Text = "To"
        '
        'CreateEditTobWaybillsForm_Last
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(878, 593)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TabWayBills)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Controls.Add(Me.PnlItems)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "CreateEditTobWaybillsForm_Last"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateTobWaybillsForm"
        Me.Panel5.ResumeLayout(False)
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GrpFrom.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GrpTo.ResumeLayout(False)
        Me.GrpStoreDst.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GrpDelivery.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GrpPlant.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlItems.ResumeLayout(False)
        Me.PnlItems.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabWayBills.ResumeLayout(False)
        Me.TabPackingSlip.ResumeLayout(False)
        Me.GrpOrder.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.GrpPackingSlip.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.TabPlants.ResumeLayout(False)
        Me.TabFrom.ResumeLayout(False)
        Me.TabTo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
