Partial Class CreateEditTobWaybillsForm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTobWaybillsForm))
        Me.LblCityDelivery = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsCases = New System.Windows.Forms.ToolStripLabel()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DgvCases = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.PnlItems = New System.Windows.Forms.Panel()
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
        Me.LblPayType = New System.Windows.Forms.Label()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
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
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.TxtCustomerUid = New System.Windows.Forms.TextBox()
        Me.LblCustomerUid = New System.Windows.Forms.Label()
        Me.LblCustomerDiv = New System.Windows.Forms.Label()
        Me.TxtCustomerDiv = New System.Windows.Forms.TextBox()
        Me.LblContentType = New System.Windows.Forms.Label()
        Me.LblPlantValue = New System.Windows.Forms.Label()
        Me.CmbPayType = New System.Windows.Forms.ComboBox()
        Me.CmbContetType = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpPlant = New System.Windows.Forms.GroupBox()
        Me.TabPlants = New System.Windows.Forms.TabPage()
        Me.TabTo = New System.Windows.Forms.TabPage()
        Me.GrpTo = New System.Windows.Forms.GroupBox()
        Me.GrpDelivery = New System.Windows.Forms.GroupBox()
        Me.TabPackingSlip = New System.Windows.Forms.TabPage()
        Me.DgvPackingSlip = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAddPackingSlip = New System.Windows.Forms.ToolStripButton()
        Me.TlsDelete = New System.Windows.Forms.ToolStripButton()
        Me.TabWayBills = New System.Windows.Forms.TabControl()
        Me.TabTrafficControl = New System.Windows.Forms.TabPage()
        Me.GrpTrafficControl = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPlate = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.BtnPlateSupr = New System.Windows.Forms.Button()
        Me.BtnPlate = New System.Windows.Forms.Button()
        Me.LblPlateValue = New System.Windows.Forms.Label()
        Me.TabFrom = New System.Windows.Forms.TabPage()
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
        Me.LblNote = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtReference = New System.Windows.Forms.TextBox()
        Me.TxtCost = New System.Windows.Forms.TextBox()
        Me.TxtContent = New System.Windows.Forms.TextBox()
        Me.LblReference = New System.Windows.Forms.Label()
        Me.LblContent = New System.Windows.Forms.Label()
        Me.LblCost = New System.Windows.Forms.Label()
        Me.LblSerial = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.TxtSerial = New System.Windows.Forms.TextBox()
        Me.LblId = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.TlsDeleteCases = New System.Windows.Forms.ToolStripButton()
        Me.TlsAddCases = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DgvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.PnlItems.SuspendLayout()
        Me.GrpStoreDst.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpPlant.SuspendLayout()
        Me.TabPlants.SuspendLayout()
        Me.TabTo.SuspendLayout()
        Me.GrpTo.SuspendLayout()
        Me.GrpDelivery.SuspendLayout()
        Me.TabPackingSlip.SuspendLayout()
        CType(Me.DgvPackingSlip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabWayBills.SuspendLayout()
        Me.TabTrafficControl.SuspendLayout()
        Me.GrpTrafficControl.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabFrom.SuspendLayout()
        Me.GrpFrom.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.SuspendLayout()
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
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsCases, Me.TlsAddCases, Me.TlsDeleteCases})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(856, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsCases
        '
        Me.TlsCases.Name = "TlsCases"
        Me.TlsCases.Size = New System.Drawing.Size(37, 22)
        Me.TlsCases.Text = "Cases"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'DgvCases
        '
        Me.DgvCases.BackgroundColor = System.Drawing.Color.White
        Me.DgvCases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCases.Location = New System.Drawing.Point(0, 25)
        Me.DgvCases.MultiSelect = False
        Me.DgvCases.Name = "DgvCases"
        Me.DgvCases.Size = New System.Drawing.Size(856, 119)
        Me.DgvCases.TabIndex = 6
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
        'PnlItems
        '
        Me.PnlItems.Controls.Add(Me.DgvCases)
        Me.PnlItems.Controls.Add(Me.StatusStrip1)
        Me.PnlItems.Controls.Add(Me.ToolStrip1)
        Me.PnlItems.Location = New System.Drawing.Point(10, 294)
        Me.PnlItems.Name = "PnlItems"
        Me.PnlItems.Size = New System.Drawing.Size(856, 166)
        Me.PnlItems.TabIndex = 29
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
        Me.LblCityDstValue.AutoSize = True
        Me.LblCityDstValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCityDstValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityDstValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCityDstValue.Location = New System.Drawing.Point(98, 28)
        Me.LblCityDstValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityDstValue.Name = "LblCityDstValue"
        Me.LblCityDstValue.Padding = New System.Windows.Forms.Padding(5)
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
        Me.LblCityDeliveryValue.AutoSize = True
        Me.LblCityDeliveryValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCityDeliveryValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityDeliveryValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCityDeliveryValue.Location = New System.Drawing.Point(98, 28)
        Me.LblCityDeliveryValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityDeliveryValue.Name = "LblCityDeliveryValue"
        Me.LblCityDeliveryValue.Padding = New System.Windows.Forms.Padding(5)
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
        Me.LblCustomerValue.AutoSize = True
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.LblCustomerValue, 3)
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(105, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5)
        Me.LblCustomerValue.Size = New System.Drawing.Size(199, 25)
        Me.LblCustomerValue.TabIndex = 18
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'LblPlantValue
        '
        Me.LblPlantValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlantValue.AutoSize = True
        Me.LblPlantValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlantValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblPlantValue, 3)
        Me.LblPlantValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantValue.Location = New System.Drawing.Point(114, 2)
        Me.LblPlantValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlantValue.Name = "LblPlantValue"
        Me.LblPlantValue.Padding = New System.Windows.Forms.Padding(5)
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
        'TabPackingSlip
        '
        Me.TabPackingSlip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPackingSlip.Controls.Add(Me.DgvPackingSlip)
        Me.TabPackingSlip.Controls.Add(Me.ToolStrip2)
        Me.TabPackingSlip.Location = New System.Drawing.Point(4, 22)
        Me.TabPackingSlip.Name = "TabPackingSlip"
        Me.TabPackingSlip.Size = New System.Drawing.Size(848, 190)
        Me.TabPackingSlip.TabIndex = 3
        Me.TabPackingSlip.Text = "PackingSlip"
        '
        'DgvPackingSlip
        '
        Me.DgvPackingSlip.BackgroundColor = System.Drawing.Color.White
        Me.DgvPackingSlip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPackingSlip.Location = New System.Drawing.Point(0, 25)
        Me.DgvPackingSlip.Name = "DgvPackingSlip"
        Me.DgvPackingSlip.Size = New System.Drawing.Size(848, 165)
        Me.DgvPackingSlip.TabIndex = 7
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.TlsAddPackingSlip, Me.TlsDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(848, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripSplitButton1.Text = "View"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripSeparator1})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItem2.Text = "Columns"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem3.Text = "Mostrar Todo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItem4.Text = "Order"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItem5.Text = "ShowDeleted"
        '
        'TlsAddPackingSlip
        '
        Me.TlsAddPackingSlip.Image = CType(resources.GetObject("TlsAddPackingSlip.Image"), System.Drawing.Image)
        Me.TlsAddPackingSlip.ImageTransparentColor = System.Drawing.Color.Black
        Me.TlsAddPackingSlip.Name = "TlsAddPackingSlip"
        Me.TlsAddPackingSlip.Size = New System.Drawing.Size(49, 22)
        Me.TlsAddPackingSlip.Text = "Add"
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
        Me.TabWayBills.Controls.Add(Me.TabTrafficControl)
        Me.TabWayBills.Controls.Add(Me.TabPlants)
        Me.TabWayBills.Controls.Add(Me.TabFrom)
        Me.TabWayBills.Controls.Add(Me.TabTo)
        Me.TabWayBills.Location = New System.Drawing.Point(10, 76)
        Me.TabWayBills.Name = "TabWayBills"
        Me.TabWayBills.SelectedIndex = 0
        Me.TabWayBills.Size = New System.Drawing.Size(856, 216)
        Me.TabWayBills.TabIndex = 34
        '
        'TabTrafficControl
        '
        Me.TabTrafficControl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabTrafficControl.Controls.Add(Me.GrpTrafficControl)
        Me.TabTrafficControl.Location = New System.Drawing.Point(4, 22)
        Me.TabTrafficControl.Name = "TabTrafficControl"
        Me.TabTrafficControl.Size = New System.Drawing.Size(848, 190)
        Me.TabTrafficControl.TabIndex = 4
        Me.TabTrafficControl.Text = "TabTrafficControl"
        '
        'GrpTrafficControl
        '
        Me.GrpTrafficControl.Controls.Add(Me.TableLayoutPanel7)
        Me.GrpTrafficControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpTrafficControl.Location = New System.Drawing.Point(0, 0)
        Me.GrpTrafficControl.Name = "GrpTrafficControl"
        Me.GrpTrafficControl.Size = New System.Drawing.Size(848, 190)
        Me.GrpTrafficControl.TabIndex = 0
        Me.GrpTrafficControl.TabStop = False
        Me.GrpTrafficControl.Text = "Traffic Control"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 232.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 256.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 207.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.LblPlate, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel7, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPlateValue, 1, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(835, 84)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'LblPlate
        '
        Me.LblPlate.AutoSize = True
        Me.LblPlate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlate.Location = New System.Drawing.Point(96, 0)
        Me.LblPlate.Name = "LblPlate"
        Me.LblPlate.Size = New System.Drawing.Size(41, 28)
        Me.LblPlate.TabIndex = 45
        Me.LblPlate.Text = "PLATE"
        Me.LblPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnPlateSupr)
        Me.Panel7.Controls.Add(Me.BtnPlate)
        Me.Panel7.Location = New System.Drawing.Point(374, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(42, 24)
        Me.Panel7.TabIndex = 43
        '
        'BtnPlateSupr
        '
        Me.BtnPlateSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlateSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlateSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlateSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlateSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPlateSupr.Name = "BtnPlateSupr"
        Me.BtnPlateSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlateSupr.TabIndex = 34
        Me.BtnPlateSupr.Text = "-"
        Me.BtnPlateSupr.UseVisualStyleBackColor = True
        Me.BtnPlateSupr.Visible = False
        '
        'BtnPlate
        '
        Me.BtnPlate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlate.Location = New System.Drawing.Point(0, 0)
        Me.BtnPlate.Name = "BtnPlate"
        Me.BtnPlate.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlate.TabIndex = 33
        Me.BtnPlate.Text = "..."
        Me.BtnPlate.UseVisualStyleBackColor = True
        '
        'LblPlateValue
        '
        Me.LblPlateValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlateValue.AutoSize = True
        Me.LblPlateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPlateValue.Location = New System.Drawing.Point(144, 2)
        Me.LblPlateValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlateValue.Name = "LblPlateValue"
        Me.LblPlateValue.Padding = New System.Windows.Forms.Padding(5)
        Me.LblPlateValue.Size = New System.Drawing.Size(224, 24)
        Me.LblPlateValue.TabIndex = 44
        Me.LblPlateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblOwnerValue.AutoSize = True
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblOwnerValue, 5)
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(116, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5)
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
        Me.LblCitySrcValue.AutoSize = True
        Me.LblCitySrcValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCitySrcValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblCitySrcValue, 2)
        Me.LblCitySrcValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCitySrcValue.Location = New System.Drawing.Point(116, 58)
        Me.LblCitySrcValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCitySrcValue.Name = "LblCitySrcValue"
        Me.LblCitySrcValue.Padding = New System.Windows.Forms.Padding(5)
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
        Me.TableLayoutPanel2.TabIndex = 30
        '
        'TxtReference
        '
        Me.TxtReference.Location = New System.Drawing.Point(480, 53)
        Me.TxtReference.Name = "TxtReference"
        Me.TxtReference.Size = New System.Drawing.Size(100, 20)
        Me.TxtReference.TabIndex = 25
        '
        'TxtCost
        '
        Me.TxtCost.Location = New System.Drawing.Point(274, 53)
        Me.TxtCost.Name = "TxtCost"
        Me.TxtCost.Size = New System.Drawing.Size(89, 20)
        Me.TxtCost.TabIndex = 24
        '
        'TxtContent
        '
        Me.TxtContent.Location = New System.Drawing.Point(83, 53)
        Me.TxtContent.Name = "TxtContent"
        Me.TxtContent.Size = New System.Drawing.Size(94, 20)
        Me.TxtContent.TabIndex = 23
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
        Me.LblIdValue.AutoSize = True
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdValue.Location = New System.Drawing.Point(324, 2)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5)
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
        Me.TableLayoutPanel6.TabIndex = 31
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 569)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(877, 24)
        Me.Panel3.TabIndex = 32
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(525, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 32)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(877, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(877, 38)
        Me.PnlHeader.TabIndex = 33
        '
        'TlsDeleteCases
        '
        Me.TlsDeleteCases.Image = CType(resources.GetObject("TlsDeleteCases.Image"), System.Drawing.Image)
        Me.TlsDeleteCases.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDeleteCases.Name = "TlsDeleteCases"
        Me.TlsDeleteCases.Size = New System.Drawing.Size(70, 22)
        Me.TlsDeleteCases.Text = "Eliminar"
        '
        'TlsAddCases
        '
        Me.TlsAddCases.Image = My.Resources.Resources.TlsNew_Image1
        Me.TlsAddCases.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsAddCases.Name = "TlsAddCases"
        Me.TlsAddCases.Size = New System.Drawing.Size(69, 22)
        Me.TlsAddCases.Text = "Agregar"
        '
        'CreateEditTobWaybillsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(877, 593)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlItems)
        Me.Controls.Add(Me.TabWayBills)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTobWaybillsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTobWaybillsForm"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DgvCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PnlItems.ResumeLayout(False)
        Me.PnlItems.PerformLayout()
        Me.GrpStoreDst.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpPlant.ResumeLayout(False)
        Me.TabPlants.ResumeLayout(False)
        Me.TabTo.ResumeLayout(False)
        Me.GrpTo.ResumeLayout(False)
        Me.GrpDelivery.ResumeLayout(False)
        Me.TabPackingSlip.ResumeLayout(False)
        Me.TabPackingSlip.PerformLayout()
        CType(Me.DgvPackingSlip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabWayBills.ResumeLayout(False)
        Me.TabTrafficControl.ResumeLayout(False)
        Me.GrpTrafficControl.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.TabFrom.ResumeLayout(False)
        Me.GrpFrom.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
