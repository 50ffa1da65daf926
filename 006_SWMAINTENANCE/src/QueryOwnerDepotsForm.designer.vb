Partial Class QueryOwnerDepotsForm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryOwnerDepotsForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.GrbValidity = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblValidity = New System.Windows.Forms.Label()
        Me.TxtValidity = New System.Windows.Forms.TextBox()
        Me.GrpPallet = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RbtPlcYes = New System.Windows.Forms.RadioButton()
        Me.RbtPlcNo = New System.Windows.Forms.RadioButton()
        Me.LblPlc = New System.Windows.Forms.Label()
        Me.GrpCartonization = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkCartonizeManufacture = New System.Windows.Forms.CheckBox()
        Me.ChkCartonizeSalesOrder = New System.Windows.Forms.CheckBox()
        Me.LblCartonizeManufacture = New System.Windows.Forms.Label()
        Me.LblCartonizeEnable = New System.Windows.Forms.Label()
        Me.LblCartonizeSalesOrder = New System.Windows.Forms.Label()
        Me.ChkCartonizeEnable = New System.Windows.Forms.CheckBox()
        Me.TabTask = New System.Windows.Forms.TabPage()
        Me.GrpTaskTypes = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlsStatus = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlHeadOwner = New System.Windows.Forms.Panel()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GrpSkipTask = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblWaitMinutes = New System.Windows.Forms.Label()
        Me.TxtWaitMinutes = New System.Windows.Forms.TextBox()
        Me.TabPutaway = New System.Windows.Forms.TabPage()
        Me.GrbLocationCrsDock = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLocationTypeCrsDock = New System.Windows.Forms.Label()
        Me.TxtCodeLocationCsrDock = New System.Windows.Forms.TextBox()
        Me.BtnCrsDock = New System.Windows.Forms.Button()
        Me.CmbLocationTypeCrsDock = New System.Windows.Forms.ComboBox()
        Me.GrbPrintLabels = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPrintLabels = New System.Windows.Forms.Label()
        Me.ChkPrintLabels = New System.Windows.Forms.CheckBox()
        Me.GrpPutaway = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtPtwStrategyDsc = New System.Windows.Forms.TextBox()
        Me.CmbPtwStrategy = New System.Windows.Forms.ComboBox()
        Me.LblPtwStrategyDsc = New System.Windows.Forms.Label()
        Me.LblPtwStrategy = New System.Windows.Forms.Label()
        Me.LblPtwPregenerate = New System.Windows.Forms.Label()
        Me.LblPtwRegInterval = New System.Windows.Forms.Label()
        Me.ChkPtwPregenerate = New System.Windows.Forms.CheckBox()
        Me.TxtPtwInterval = New System.Windows.Forms.TextBox()
        Me.TabPicking = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkCartonizacionCxS = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipoTareaDespacho = New System.Windows.Forms.ComboBox()
        Me.GrbLocation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLocationType = New System.Windows.Forms.Label()
        Me.TxtCodeLocation = New System.Windows.Forms.TextBox()
        Me.BtnSku = New System.Windows.Forms.Button()
        Me.CmbLocationType = New System.Windows.Forms.ComboBox()
        Me.GrbResupply = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblResupply = New System.Windows.Forms.Label()
        Me.ChkResupply = New System.Windows.Forms.CheckBox()
        Me.GrpPicking = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProcessorder_type = New System.Windows.Forms.Label()
        Me.LblProcesstage_type = New System.Windows.Forms.Label()
        Me.TxtProcesstage_type = New System.Windows.Forms.TextBox()
        Me.BtnProcesstage_type = New System.Windows.Forms.Button()
        Me.CmbProcesstage_type = New System.Windows.Forms.ComboBox()
        Me.CmbProcessorder_type = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbPckStrategy = New System.Windows.Forms.ComboBox()
        Me.LblPckStrategyDsc = New System.Windows.Forms.Label()
        Me.LblPckStrategy = New System.Windows.Forms.Label()
        Me.TxtPckStrategyDsc = New System.Windows.Forms.TextBox()
        Me.ChkEnableTaskPicking = New System.Windows.Forms.CheckBox()
        Me.ChkEnableTaskPallet = New System.Windows.Forms.CheckBox()
        Me.LblEnableTaskPicking = New System.Windows.Forms.Label()
        Me.LblEnableTaskPallet = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.GrbValidity.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.GrpPallet.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GrpCartonization.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabTask.SuspendLayout()
        Me.GrpTaskTypes.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TlsStatus.SuspendLayout()
        Me.PnlHeadOwner.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSkipTask.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPutaway.SuspendLayout()
        Me.GrbLocationCrsDock.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GrbPrintLabels.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.GrpPutaway.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPicking.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.GrbLocation.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.GrbResupply.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.GrpPicking.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(481, 32)
        Me.Panel2.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(277, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(204, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(35, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(122, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 4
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TabControl1)
        Me.PnlBody.Controls.Add(Me.TableLayoutPanel5)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 32)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(481, 550)
        Me.PnlBody.TabIndex = 27
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabTask)
        Me.TabControl1.Controls.Add(Me.TabPutaway)
        Me.TabControl1.Controls.Add(Me.TabPicking)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(481, 490)
        Me.TabControl1.TabIndex = 0
        '
        'TabGeneral
        '
        Me.TabGeneral.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabGeneral.Controls.Add(Me.GrbValidity)
        Me.TabGeneral.Controls.Add(Me.GrpPallet)
        Me.TabGeneral.Controls.Add(Me.GrpCartonization)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(10)
        Me.TabGeneral.Size = New System.Drawing.Size(473, 464)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "General"
        '
        'GrbValidity
        '
        Me.GrbValidity.Controls.Add(Me.TableLayoutPanel11)
        Me.GrbValidity.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbValidity.Location = New System.Drawing.Point(10, 183)
        Me.GrbValidity.Name = "GrbValidity"
        Me.GrbValidity.Size = New System.Drawing.Size(453, 58)
        Me.GrbValidity.TabIndex = 6
        Me.GrbValidity.TabStop = False
        Me.GrbValidity.Text = "Margen de caducidad general"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 288.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.LblValidity, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TxtValidity, 1, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(384, 33)
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'LblValidity
        '
        Me.LblValidity.AutoSize = True
        Me.LblValidity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblValidity.Location = New System.Drawing.Point(6, 0)
        Me.LblValidity.Name = "LblValidity"
        Me.LblValidity.Size = New System.Drawing.Size(87, 28)
        Me.LblValidity.TabIndex = 41
        Me.LblValidity.Text = "Dias de Vigencia"
        Me.LblValidity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtValidity
        '
        Me.TxtValidity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtValidity.Location = New System.Drawing.Point(99, 3)
        Me.TxtValidity.Name = "TxtValidity"
        Me.TxtValidity.Size = New System.Drawing.Size(282, 20)
        Me.TxtValidity.TabIndex = 42
        '
        'GrpPallet
        '
        Me.GrpPallet.Controls.Add(Me.TableLayoutPanel7)
        Me.GrpPallet.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPallet.Location = New System.Drawing.Point(10, 130)
        Me.GrpPallet.Name = "GrpPallet"
        Me.GrpPallet.Size = New System.Drawing.Size(453, 53)
        Me.GrpPallet.TabIndex = 3
        Me.GrpPallet.TabStop = False
        Me.GrpPallet.Text = "Pallet"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblPlc, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(11, 16)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(243, 26)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RbtPlcYes)
        Me.Panel5.Controls.Add(Me.RbtPlcNo)
        Me.Panel5.Location = New System.Drawing.Point(126, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(114, 22)
        Me.Panel5.TabIndex = 41
        '
        'RbtPlcYes
        '
        Me.RbtPlcYes.AutoSize = True
        Me.RbtPlcYes.Location = New System.Drawing.Point(3, 4)
        Me.RbtPlcYes.Name = "RbtPlcYes"
        Me.RbtPlcYes.Size = New System.Drawing.Size(46, 17)
        Me.RbtPlcYes.TabIndex = 24
        Me.RbtPlcYes.TabStop = True
        Me.RbtPlcYes.Text = "YES"
        Me.RbtPlcYes.UseVisualStyleBackColor = True
        '
        'RbtPlcNo
        '
        Me.RbtPlcNo.AutoSize = True
        Me.RbtPlcNo.Checked = True
        Me.RbtPlcNo.Location = New System.Drawing.Point(51, 3)
        Me.RbtPlcNo.Name = "RbtPlcNo"
        Me.RbtPlcNo.Size = New System.Drawing.Size(41, 17)
        Me.RbtPlcNo.TabIndex = 25
        Me.RbtPlcNo.TabStop = True
        Me.RbtPlcNo.Text = "NO"
        Me.RbtPlcNo.UseVisualStyleBackColor = True
        '
        'LblPlc
        '
        Me.LblPlc.AutoSize = True
        Me.LblPlc.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlc.Location = New System.Drawing.Point(93, 0)
        Me.LblPlc.Name = "LblPlc"
        Me.LblPlc.Size = New System.Drawing.Size(27, 32)
        Me.LblPlc.TabIndex = 40
        Me.LblPlc.Text = "PLC"
        Me.LblPlc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpCartonization
        '
        Me.GrpCartonization.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpCartonization.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCartonization.Location = New System.Drawing.Point(10, 10)
        Me.GrpCartonization.Name = "GrpCartonization"
        Me.GrpCartonization.Size = New System.Drawing.Size(453, 120)
        Me.GrpCartonization.TabIndex = 2
        Me.GrpCartonization.TabStop = False
        Me.GrpCartonization.Text = "Cartonization"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ChkCartonizeManufacture, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.ChkCartonizeSalesOrder, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCartonizeManufacture, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCartonizeEnable, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblCartonizeSalesOrder, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.ChkCartonizeEnable, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(243, 85)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'ChkCartonizeManufacture
        '
        Me.ChkCartonizeManufacture.AutoSize = True
        Me.ChkCartonizeManufacture.Location = New System.Drawing.Point(126, 59)
        Me.ChkCartonizeManufacture.Name = "ChkCartonizeManufacture"
        Me.ChkCartonizeManufacture.Size = New System.Drawing.Size(105, 17)
        Me.ChkCartonizeManufacture.TabIndex = 45
        Me.ChkCartonizeManufacture.Text = "ChkManufacture"
        Me.ChkCartonizeManufacture.UseVisualStyleBackColor = True
        '
        'ChkCartonizeSalesOrder
        '
        Me.ChkCartonizeSalesOrder.AutoSize = True
        Me.ChkCartonizeSalesOrder.Location = New System.Drawing.Point(126, 31)
        Me.ChkCartonizeSalesOrder.Name = "ChkCartonizeSalesOrder"
        Me.ChkCartonizeSalesOrder.Size = New System.Drawing.Size(78, 17)
        Me.ChkCartonizeSalesOrder.TabIndex = 44
        Me.ChkCartonizeSalesOrder.Text = "SalesOrder"
        Me.ChkCartonizeSalesOrder.UseVisualStyleBackColor = True
        '
        'LblCartonizeManufacture
        '
        Me.LblCartonizeManufacture.AutoSize = True
        Me.LblCartonizeManufacture.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCartonizeManufacture.Location = New System.Drawing.Point(31, 56)
        Me.LblCartonizeManufacture.Name = "LblCartonizeManufacture"
        Me.LblCartonizeManufacture.Size = New System.Drawing.Size(89, 29)
        Me.LblCartonizeManufacture.TabIndex = 42
        Me.LblCartonizeManufacture.Text = "MANUFACTURE"
        Me.LblCartonizeManufacture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCartonizeEnable
        '
        Me.LblCartonizeEnable.AutoSize = True
        Me.LblCartonizeEnable.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCartonizeEnable.Location = New System.Drawing.Point(71, 0)
        Me.LblCartonizeEnable.Name = "LblCartonizeEnable"
        Me.LblCartonizeEnable.Size = New System.Drawing.Size(49, 28)
        Me.LblCartonizeEnable.TabIndex = 40
        Me.LblCartonizeEnable.Text = "ENABLE"
        Me.LblCartonizeEnable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCartonizeSalesOrder
        '
        Me.LblCartonizeSalesOrder.AutoSize = True
        Me.LblCartonizeSalesOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCartonizeSalesOrder.Location = New System.Drawing.Point(37, 28)
        Me.LblCartonizeSalesOrder.Name = "LblCartonizeSalesOrder"
        Me.LblCartonizeSalesOrder.Size = New System.Drawing.Size(83, 28)
        Me.LblCartonizeSalesOrder.TabIndex = 41
        Me.LblCartonizeSalesOrder.Text = "SALES ORDER"
        Me.LblCartonizeSalesOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkCartonizeEnable
        '
        Me.ChkCartonizeEnable.AutoSize = True
        Me.ChkCartonizeEnable.Location = New System.Drawing.Point(126, 3)
        Me.ChkCartonizeEnable.Name = "ChkCartonizeEnable"
        Me.ChkCartonizeEnable.Size = New System.Drawing.Size(59, 17)
        Me.ChkCartonizeEnable.TabIndex = 43
        Me.ChkCartonizeEnable.Text = "Enable"
        Me.ChkCartonizeEnable.UseVisualStyleBackColor = True
        '
        'TabTask
        '
        Me.TabTask.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabTask.Controls.Add(Me.GrpTaskTypes)
        Me.TabTask.Controls.Add(Me.GrpSkipTask)
        Me.TabTask.Location = New System.Drawing.Point(4, 22)
        Me.TabTask.Name = "TabTask"
        Me.TabTask.Padding = New System.Windows.Forms.Padding(10)
        Me.TabTask.Size = New System.Drawing.Size(473, 464)
        Me.TabTask.TabIndex = 1
        Me.TabTask.Text = "Task"
        '
        'GrpTaskTypes
        '
        Me.GrpTaskTypes.Controls.Add(Me.TableLayoutPanel6)
        Me.GrpTaskTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpTaskTypes.Location = New System.Drawing.Point(10, 57)
        Me.GrpTaskTypes.Name = "GrpTaskTypes"
        Me.GrpTaskTypes.Padding = New System.Windows.Forms.Padding(10)
        Me.GrpTaskTypes.Size = New System.Drawing.Size(453, 397)
        Me.GrpTaskTypes.TabIndex = 4
        Me.GrpTaskTypes.TabStop = False
        Me.GrpTaskTypes.Text = "Task Types"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TlsStatus, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.PnlHeadOwner, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.DataGridView1, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(10, 23)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 83.33334!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(433, 364)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'TlsStatus
        '
        Me.TlsStatus.BackColor = System.Drawing.Color.White
        Me.TlsStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.TlsStatus.Location = New System.Drawing.Point(0, 343)
        Me.TlsStatus.Name = "TlsStatus"
        Me.TlsStatus.Size = New System.Drawing.Size(433, 21)
        Me.TlsStatus.TabIndex = 11
        Me.TlsStatus.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 16)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PnlHeadOwner
        '
        Me.PnlHeadOwner.Controls.Add(Me.BtnEdit)
        Me.PnlHeadOwner.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeadOwner.Location = New System.Drawing.Point(2, 2)
        Me.PnlHeadOwner.Margin = New System.Windows.Forms.Padding(2)
        Me.PnlHeadOwner.Name = "PnlHeadOwner"
        Me.PnlHeadOwner.Size = New System.Drawing.Size(429, 27)
        Me.PnlHeadOwner.TabIndex = 0
        '
        'BtnEdit
        '
        Me.BtnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnEdit.Location = New System.Drawing.Point(0, 0)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(75, 27)
        Me.BtnEdit.TabIndex = 46
        Me.BtnEdit.Text = "EDIT"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 60)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(427, 280)
        Me.DataGridView1.TabIndex = 1
        '
        'GrpSkipTask
        '
        Me.GrpSkipTask.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpSkipTask.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpSkipTask.Location = New System.Drawing.Point(10, 10)
        Me.GrpSkipTask.Name = "GrpSkipTask"
        Me.GrpSkipTask.Size = New System.Drawing.Size(453, 47)
        Me.GrpSkipTask.TabIndex = 2
        Me.GrpSkipTask.TabStop = False
        Me.GrpSkipTask.Text = "SkipTask"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 234.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblWaitMinutes, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtWaitMinutes, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(296, 25)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblWaitMinutes
        '
        Me.LblWaitMinutes.AutoSize = True
        Me.LblWaitMinutes.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblWaitMinutes.Location = New System.Drawing.Point(27, 0)
        Me.LblWaitMinutes.Name = "LblWaitMinutes"
        Me.LblWaitMinutes.Size = New System.Drawing.Size(56, 28)
        Me.LblWaitMinutes.TabIndex = 51
        Me.LblWaitMinutes.Text = "WAIT MINUTES"
        Me.LblWaitMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtWaitMinutes
        '
        Me.TxtWaitMinutes.Location = New System.Drawing.Point(89, 3)
        Me.TxtWaitMinutes.Name = "TxtWaitMinutes"
        Me.TxtWaitMinutes.Size = New System.Drawing.Size(81, 20)
        Me.TxtWaitMinutes.TabIndex = 52
        '
        'TabPutaway
        '
        Me.TabPutaway.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPutaway.Controls.Add(Me.GrbLocationCrsDock)
        Me.TabPutaway.Controls.Add(Me.GrbPrintLabels)
        Me.TabPutaway.Controls.Add(Me.GrpPutaway)
        Me.TabPutaway.Location = New System.Drawing.Point(4, 22)
        Me.TabPutaway.Name = "TabPutaway"
        Me.TabPutaway.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPutaway.Size = New System.Drawing.Size(473, 464)
        Me.TabPutaway.TabIndex = 3
        Me.TabPutaway.Text = "Entradas"
        '
        'GrbLocationCrsDock
        '
        Me.GrbLocationCrsDock.Controls.Add(Me.TableLayoutPanel8)
        Me.GrbLocationCrsDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbLocationCrsDock.Location = New System.Drawing.Point(10, 252)
        Me.GrbLocationCrsDock.Name = "GrbLocationCrsDock"
        Me.GrbLocationCrsDock.Size = New System.Drawing.Size(453, 87)
        Me.GrbLocationCrsDock.TabIndex = 7
        Me.GrbLocationCrsDock.TabStop = False
        Me.GrbLocationCrsDock.Text = "Ubicación de material no despachado"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.LblLocationTypeCrsDock, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TxtCodeLocationCsrDock, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.BtnCrsDock, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.CmbLocationTypeCrsDock, 1, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(405, 59)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'LblLocationTypeCrsDock
        '
        Me.LblLocationTypeCrsDock.AutoSize = True
        Me.LblLocationTypeCrsDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLocationTypeCrsDock.Location = New System.Drawing.Point(41, 0)
        Me.LblLocationTypeCrsDock.Name = "LblLocationTypeCrsDock"
        Me.LblLocationTypeCrsDock.Size = New System.Drawing.Size(48, 28)
        Me.LblLocationTypeCrsDock.TabIndex = 50
        Me.LblLocationTypeCrsDock.Text = "Location"
        Me.LblLocationTypeCrsDock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCodeLocationCsrDock
        '
        Me.TableLayoutPanel8.SetColumnSpan(Me.TxtCodeLocationCsrDock, 2)
        Me.TxtCodeLocationCsrDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodeLocationCsrDock.Location = New System.Drawing.Point(95, 31)
        Me.TxtCodeLocationCsrDock.Multiline = True
        Me.TxtCodeLocationCsrDock.Name = "TxtCodeLocationCsrDock"
        Me.TxtCodeLocationCsrDock.Size = New System.Drawing.Size(307, 22)
        Me.TxtCodeLocationCsrDock.TabIndex = 53
        '
        'BtnCrsDock
        '
        Me.BtnCrsDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnCrsDock.Image = CType(resources.GetObject("BtnCrsDock.Image"), System.Drawing.Image)
        Me.BtnCrsDock.Location = New System.Drawing.Point(345, 3)
        Me.BtnCrsDock.Name = "BtnCrsDock"
        Me.BtnCrsDock.Size = New System.Drawing.Size(57, 22)
        Me.BtnCrsDock.TabIndex = 54
        Me.BtnCrsDock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCrsDock.UseVisualStyleBackColor = True
        '
        'CmbLocationTypeCrsDock
        '
        Me.CmbLocationTypeCrsDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbLocationTypeCrsDock.FormattingEnabled = True
        Me.CmbLocationTypeCrsDock.Location = New System.Drawing.Point(95, 3)
        Me.CmbLocationTypeCrsDock.Name = "CmbLocationTypeCrsDock"
        Me.CmbLocationTypeCrsDock.Size = New System.Drawing.Size(244, 21)
        Me.CmbLocationTypeCrsDock.TabIndex = 55
        '
        'GrbPrintLabels
        '
        Me.GrbPrintLabels.Controls.Add(Me.TableLayoutPanel12)
        Me.GrbPrintLabels.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbPrintLabels.Location = New System.Drawing.Point(10, 194)
        Me.GrbPrintLabels.Name = "GrbPrintLabels"
        Me.GrbPrintLabels.Size = New System.Drawing.Size(453, 58)
        Me.GrbPrintLabels.TabIndex = 6
        Me.GrbPrintLabels.TabStop = False
        Me.GrbPrintLabels.Text = "Impresion de etiquetas de material"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 288.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.LblPrintLabels, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.ChkPrintLabels, 0, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(384, 33)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'LblPrintLabels
        '
        Me.LblPrintLabels.AutoSize = True
        Me.LblPrintLabels.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblPrintLabels.Location = New System.Drawing.Point(99, 0)
        Me.LblPrintLabels.Name = "LblPrintLabels"
        Me.LblPrintLabels.Size = New System.Drawing.Size(146, 28)
        Me.LblPrintLabels.TabIndex = 41
        Me.LblPrintLabels.Text = "Habilitar impresion en terminal"
        Me.LblPrintLabels.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkPrintLabels
        '
        Me.ChkPrintLabels.AutoSize = True
        Me.ChkPrintLabels.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChkPrintLabels.Location = New System.Drawing.Point(78, 3)
        Me.ChkPrintLabels.Name = "ChkPrintLabels"
        Me.ChkPrintLabels.Size = New System.Drawing.Size(15, 22)
        Me.ChkPrintLabels.TabIndex = 42
        Me.ChkPrintLabels.UseVisualStyleBackColor = True
        '
        'GrpPutaway
        '
        Me.GrpPutaway.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpPutaway.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPutaway.Location = New System.Drawing.Point(10, 10)
        Me.GrpPutaway.Name = "GrpPutaway"
        Me.GrpPutaway.Size = New System.Drawing.Size(453, 184)
        Me.GrpPutaway.TabIndex = 4
        Me.GrpPutaway.TabStop = False
        Me.GrpPutaway.Text = "Putaway"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 288.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPtwStrategyDsc, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPtwStrategy, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPtwStrategyDsc, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPtwStrategy, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPtwPregenerate, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPtwRegInterval, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkPtwPregenerate, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPtwInterval, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(384, 158)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TxtPtwStrategyDsc
        '
        Me.TxtPtwStrategyDsc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtPtwStrategyDsc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPtwStrategyDsc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPtwStrategyDsc.Location = New System.Drawing.Point(99, 87)
        Me.TxtPtwStrategyDsc.Multiline = True
        Me.TxtPtwStrategyDsc.Name = "TxtPtwStrategyDsc"
        Me.TxtPtwStrategyDsc.Size = New System.Drawing.Size(282, 68)
        Me.TxtPtwStrategyDsc.TabIndex = 48
        '
        'CmbPtwStrategy
        '
        Me.CmbPtwStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPtwStrategy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPtwStrategy.DropDownWidth = 220
        Me.CmbPtwStrategy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPtwStrategy.FormattingEnabled = True
        Me.CmbPtwStrategy.Location = New System.Drawing.Point(99, 59)
        Me.CmbPtwStrategy.Name = "CmbPtwStrategy"
        Me.CmbPtwStrategy.Size = New System.Drawing.Size(282, 21)
        Me.CmbPtwStrategy.TabIndex = 47
        '
        'LblPtwStrategyDsc
        '
        Me.LblPtwStrategyDsc.AutoSize = True
        Me.LblPtwStrategyDsc.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPtwStrategyDsc.Location = New System.Drawing.Point(28, 84)
        Me.LblPtwStrategyDsc.Name = "LblPtwStrategyDsc"
        Me.LblPtwStrategyDsc.Size = New System.Drawing.Size(65, 74)
        Me.LblPtwStrategyDsc.TabIndex = 44
        Me.LblPtwStrategyDsc.Text = "STRATEGY DESC"
        Me.LblPtwStrategyDsc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPtwStrategy
        '
        Me.LblPtwStrategy.AutoSize = True
        Me.LblPtwStrategy.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPtwStrategy.Location = New System.Drawing.Point(28, 56)
        Me.LblPtwStrategy.Name = "LblPtwStrategy"
        Me.LblPtwStrategy.Size = New System.Drawing.Size(65, 28)
        Me.LblPtwStrategy.TabIndex = 42
        Me.LblPtwStrategy.Text = "STRATEGY"
        Me.LblPtwStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPtwPregenerate
        '
        Me.LblPtwPregenerate.AutoSize = True
        Me.LblPtwPregenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPtwPregenerate.Location = New System.Drawing.Point(5, 0)
        Me.LblPtwPregenerate.Name = "LblPtwPregenerate"
        Me.LblPtwPregenerate.Size = New System.Drawing.Size(88, 28)
        Me.LblPtwPregenerate.TabIndex = 41
        Me.LblPtwPregenerate.Text = "PREGENERATE"
        Me.LblPtwPregenerate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPtwRegInterval
        '
        Me.LblPtwRegInterval.AutoSize = True
        Me.LblPtwRegInterval.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPtwRegInterval.Location = New System.Drawing.Point(33, 28)
        Me.LblPtwRegInterval.Name = "LblPtwRegInterval"
        Me.LblPtwRegInterval.Size = New System.Drawing.Size(60, 28)
        Me.LblPtwRegInterval.TabIndex = 43
        Me.LblPtwRegInterval.Text = "INTERVAL"
        Me.LblPtwRegInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkPtwPregenerate
        '
        Me.ChkPtwPregenerate.AutoSize = True
        Me.ChkPtwPregenerate.Location = New System.Drawing.Point(99, 8)
        Me.ChkPtwPregenerate.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.ChkPtwPregenerate.Name = "ChkPtwPregenerate"
        Me.ChkPtwPregenerate.Size = New System.Drawing.Size(84, 17)
        Me.ChkPtwPregenerate.TabIndex = 45
        Me.ChkPtwPregenerate.Text = "Pregenerate"
        Me.ChkPtwPregenerate.UseVisualStyleBackColor = True
        '
        'TxtPtwInterval
        '
        Me.TxtPtwInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPtwInterval.Location = New System.Drawing.Point(99, 31)
        Me.TxtPtwInterval.Name = "TxtPtwInterval"
        Me.TxtPtwInterval.Size = New System.Drawing.Size(282, 20)
        Me.TxtPtwInterval.TabIndex = 46
        '
        'TabPicking
        '
        Me.TabPicking.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPicking.Controls.Add(Me.GroupBox1)
        Me.TabPicking.Controls.Add(Me.GrbLocation)
        Me.TabPicking.Controls.Add(Me.GrbResupply)
        Me.TabPicking.Controls.Add(Me.GrpPicking)
        Me.TabPicking.Location = New System.Drawing.Point(4, 22)
        Me.TabPicking.Name = "TabPicking"
        Me.TabPicking.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPicking.Size = New System.Drawing.Size(473, 464)
        Me.TabPicking.TabIndex = 2
        Me.TabPicking.Text = "Salidas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel13)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(10, 381)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(453, 75)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 239.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.chkCartonizacionCxS, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.cmbTipoTareaDespacho, 1, 1)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(6, 11)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 3
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(405, 59)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 28)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Tipo Tarea Despacho:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkCartonizacionCxS
        '
        Me.chkCartonizacionCxS.AutoSize = True
        Me.chkCartonizacionCxS.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkCartonizacionCxS.Location = New System.Drawing.Point(85, 3)
        Me.chkCartonizacionCxS.Name = "chkCartonizacionCxS"
        Me.chkCartonizacionCxS.Size = New System.Drawing.Size(15, 22)
        Me.chkCartonizacionCxS.TabIndex = 52
        Me.chkCartonizacionCxS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCartonizacionCxS.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(106, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 28)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Cartonización CxS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTipoTareaDespacho
        '
        Me.cmbTipoTareaDespacho.FormattingEnabled = True
        Me.cmbTipoTareaDespacho.Location = New System.Drawing.Point(106, 31)
        Me.cmbTipoTareaDespacho.Name = "cmbTipoTareaDespacho"
        Me.cmbTipoTareaDespacho.Size = New System.Drawing.Size(232, 21)
        Me.cmbTipoTareaDespacho.TabIndex = 56
        '
        'GrbLocation
        '
        Me.GrbLocation.Controls.Add(Me.TableLayoutPanel10)
        Me.GrbLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbLocation.Location = New System.Drawing.Point(10, 294)
        Me.GrbLocation.Name = "GrbLocation"
        Me.GrbLocation.Size = New System.Drawing.Size(453, 87)
        Me.GrbLocation.TabIndex = 6
        Me.GrbLocation.TabStop = False
        Me.GrbLocation.Text = "Ubicación de material no despachado"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.LblLocationType, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TxtCodeLocation, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.BtnSku, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.CmbLocationType, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(405, 59)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'LblLocationType
        '
        Me.LblLocationType.AutoSize = True
        Me.LblLocationType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLocationType.Location = New System.Drawing.Point(53, 0)
        Me.LblLocationType.Name = "LblLocationType"
        Me.LblLocationType.Size = New System.Drawing.Size(48, 28)
        Me.LblLocationType.TabIndex = 50
        Me.LblLocationType.Text = "Location"
        Me.LblLocationType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCodeLocation
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.TxtCodeLocation, 2)
        Me.TxtCodeLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodeLocation.Location = New System.Drawing.Point(107, 31)
        Me.TxtCodeLocation.Multiline = True
        Me.TxtCodeLocation.Name = "TxtCodeLocation"
        Me.TxtCodeLocation.Size = New System.Drawing.Size(295, 22)
        Me.TxtCodeLocation.TabIndex = 53
        '
        'BtnSku
        '
        Me.BtnSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSku.Image = CType(resources.GetObject("BtnSku.Image"), System.Drawing.Image)
        Me.BtnSku.Location = New System.Drawing.Point(345, 3)
        Me.BtnSku.Name = "BtnSku"
        Me.BtnSku.Size = New System.Drawing.Size(57, 22)
        Me.BtnSku.TabIndex = 54
        Me.BtnSku.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSku.UseVisualStyleBackColor = True
        '
        'CmbLocationType
        '
        Me.CmbLocationType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbLocationType.FormattingEnabled = True
        Me.CmbLocationType.Location = New System.Drawing.Point(107, 3)
        Me.CmbLocationType.Name = "CmbLocationType"
        Me.CmbLocationType.Size = New System.Drawing.Size(232, 21)
        Me.CmbLocationType.TabIndex = 55
        '
        'GrbResupply
        '
        Me.GrbResupply.Controls.Add(Me.TableLayoutPanel9)
        Me.GrbResupply.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbResupply.Location = New System.Drawing.Point(10, 232)
        Me.GrbResupply.Name = "GrbResupply"
        Me.GrbResupply.Size = New System.Drawing.Size(453, 62)
        Me.GrbResupply.TabIndex = 5
        Me.GrbResupply.TabStop = False
        Me.GrbResupply.Text = "Reabastecimiento"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.LblResupply, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ChkResupply, 0, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(405, 34)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'LblResupply
        '
        Me.LblResupply.AutoSize = True
        Me.LblResupply.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblResupply.Location = New System.Drawing.Point(108, 0)
        Me.LblResupply.Name = "LblResupply"
        Me.LblResupply.Size = New System.Drawing.Size(244, 28)
        Me.LblResupply.TabIndex = 50
        Me.LblResupply.Text = "Habilitar Reestablecimiento por maximos y minimos"
        Me.LblResupply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkResupply
        '
        Me.ChkResupply.AutoSize = True
        Me.ChkResupply.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChkResupply.Location = New System.Drawing.Point(87, 3)
        Me.ChkResupply.Name = "ChkResupply"
        Me.ChkResupply.Size = New System.Drawing.Size(15, 22)
        Me.ChkResupply.TabIndex = 51
        Me.ChkResupply.UseVisualStyleBackColor = True
        '
        'GrpPicking
        '
        Me.GrpPicking.Controls.Add(Me.TableLayoutPanel14)
        Me.GrpPicking.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpPicking.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPicking.Location = New System.Drawing.Point(10, 10)
        Me.GrpPicking.Name = "GrpPicking"
        Me.GrpPicking.Size = New System.Drawing.Size(453, 222)
        Me.GrpPicking.TabIndex = 3
        Me.GrpPicking.TabStop = False
        Me.GrpPicking.Text = "Picking"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.LblProcessorder_type, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.LblProcesstage_type, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.TxtProcesstage_type, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.BtnProcesstage_type, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.CmbProcesstage_type, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.CmbProcessorder_type, 1, 2)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(6, 133)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 4
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(405, 89)
        Me.TableLayoutPanel14.TabIndex = 1
        '
        'LblProcessorder_type
        '
        Me.LblProcessorder_type.AutoSize = True
        Me.LblProcessorder_type.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcessorder_type.Location = New System.Drawing.Point(4, 56)
        Me.LblProcessorder_type.Name = "LblProcessorder_type"
        Me.LblProcessorder_type.Size = New System.Drawing.Size(97, 28)
        Me.LblProcessorder_type.TabIndex = 58
        Me.LblProcessorder_type.Text = "ProcessOrder_type"
        Me.LblProcessorder_type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcesstage_type
        '
        Me.LblProcesstage_type.AutoSize = True
        Me.LblProcesstage_type.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcesstage_type.Location = New System.Drawing.Point(7, 0)
        Me.LblProcesstage_type.Name = "LblProcesstage_type"
        Me.LblProcesstage_type.Size = New System.Drawing.Size(94, 28)
        Me.LblProcesstage_type.TabIndex = 50
        Me.LblProcesstage_type.Text = "ProcesStage_type"
        Me.LblProcesstage_type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtProcesstage_type
        '
        Me.TableLayoutPanel14.SetColumnSpan(Me.TxtProcesstage_type, 2)
        Me.TxtProcesstage_type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProcesstage_type.Location = New System.Drawing.Point(107, 31)
        Me.TxtProcesstage_type.Multiline = True
        Me.TxtProcesstage_type.Name = "TxtProcesstage_type"
        Me.TxtProcesstage_type.Size = New System.Drawing.Size(295, 22)
        Me.TxtProcesstage_type.TabIndex = 53
        '
        'BtnProcesstage_type
        '
        Me.BtnProcesstage_type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnProcesstage_type.Image = CType(resources.GetObject("BtnProcesstage_type.Image"), System.Drawing.Image)
        Me.BtnProcesstage_type.Location = New System.Drawing.Point(345, 3)
        Me.BtnProcesstage_type.Name = "BtnProcesstage_type"
        Me.BtnProcesstage_type.Size = New System.Drawing.Size(57, 22)
        Me.BtnProcesstage_type.TabIndex = 54
        Me.BtnProcesstage_type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnProcesstage_type.UseVisualStyleBackColor = True
        '
        'CmbProcesstage_type
        '
        Me.CmbProcesstage_type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProcesstage_type.FormattingEnabled = True
        Me.CmbProcesstage_type.Location = New System.Drawing.Point(107, 3)
        Me.CmbProcesstage_type.Name = "CmbProcesstage_type"
        Me.CmbProcesstage_type.Size = New System.Drawing.Size(232, 21)
        Me.CmbProcesstage_type.TabIndex = 55
        '
        'CmbProcessorder_type
        '
        Me.CmbProcessorder_type.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProcessorder_type.FormattingEnabled = True
        Me.CmbProcessorder_type.Location = New System.Drawing.Point(107, 59)
        Me.CmbProcessorder_type.Name = "CmbProcessorder_type"
        Me.CmbProcessorder_type.Size = New System.Drawing.Size(232, 21)
        Me.CmbProcessorder_type.TabIndex = 56
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CmbPckStrategy, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPckStrategyDsc, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPckStrategy, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPckStrategyDsc, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkEnableTaskPicking, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkEnableTaskPallet, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblEnableTaskPicking, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblEnableTaskPallet, 1, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(405, 116)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'CmbPckStrategy
        '
        Me.CmbPckStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPckStrategy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPckStrategy.DropDownWidth = 220
        Me.CmbPckStrategy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPckStrategy.FormattingEnabled = True
        Me.CmbPckStrategy.Location = New System.Drawing.Point(108, 3)
        Me.CmbPckStrategy.Name = "CmbPckStrategy"
        Me.CmbPckStrategy.Size = New System.Drawing.Size(294, 21)
        Me.CmbPckStrategy.TabIndex = 52
        '
        'LblPckStrategyDsc
        '
        Me.LblPckStrategyDsc.AutoSize = True
        Me.LblPckStrategyDsc.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPckStrategyDsc.Location = New System.Drawing.Point(5, 28)
        Me.LblPckStrategyDsc.Name = "LblPckStrategyDsc"
        Me.LblPckStrategyDsc.Size = New System.Drawing.Size(97, 28)
        Me.LblPckStrategyDsc.TabIndex = 51
        Me.LblPckStrategyDsc.Text = "STRATEGY DESC"
        Me.LblPckStrategyDsc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPckStrategy
        '
        Me.LblPckStrategy.AutoSize = True
        Me.LblPckStrategy.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPckStrategy.Location = New System.Drawing.Point(37, 0)
        Me.LblPckStrategy.Name = "LblPckStrategy"
        Me.LblPckStrategy.Size = New System.Drawing.Size(65, 28)
        Me.LblPckStrategy.TabIndex = 50
        Me.LblPckStrategy.Text = "STRATEGY"
        Me.LblPckStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPckStrategyDsc
        '
        Me.TxtPckStrategyDsc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtPckStrategyDsc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPckStrategyDsc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPckStrategyDsc.Location = New System.Drawing.Point(108, 31)
        Me.TxtPckStrategyDsc.Multiline = True
        Me.TxtPckStrategyDsc.Name = "TxtPckStrategyDsc"
        Me.TxtPckStrategyDsc.Size = New System.Drawing.Size(294, 22)
        Me.TxtPckStrategyDsc.TabIndex = 49
        '
        'ChkEnableTaskPicking
        '
        Me.ChkEnableTaskPicking.AutoSize = True
        Me.ChkEnableTaskPicking.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChkEnableTaskPicking.Location = New System.Drawing.Point(87, 59)
        Me.ChkEnableTaskPicking.Name = "ChkEnableTaskPicking"
        Me.ChkEnableTaskPicking.Size = New System.Drawing.Size(15, 22)
        Me.ChkEnableTaskPicking.TabIndex = 53
        Me.ChkEnableTaskPicking.UseVisualStyleBackColor = True
        '
        'ChkEnableTaskPallet
        '
        Me.ChkEnableTaskPallet.AutoSize = True
        Me.ChkEnableTaskPallet.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChkEnableTaskPallet.Location = New System.Drawing.Point(87, 87)
        Me.ChkEnableTaskPallet.Name = "ChkEnableTaskPallet"
        Me.ChkEnableTaskPallet.Size = New System.Drawing.Size(15, 22)
        Me.ChkEnableTaskPallet.TabIndex = 54
        Me.ChkEnableTaskPallet.UseVisualStyleBackColor = True
        '
        'LblEnableTaskPicking
        '
        Me.LblEnableTaskPicking.AutoSize = True
        Me.LblEnableTaskPicking.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblEnableTaskPicking.Location = New System.Drawing.Point(108, 56)
        Me.LblEnableTaskPicking.Name = "LblEnableTaskPicking"
        Me.LblEnableTaskPicking.Size = New System.Drawing.Size(205, 28)
        Me.LblEnableTaskPicking.TabIndex = 55
        Me.LblEnableTaskPicking.Text = "habilitar confirmacion de tareas de picking"
        Me.LblEnableTaskPicking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEnableTaskPallet
        '
        Me.LblEnableTaskPallet.AutoSize = True
        Me.LblEnableTaskPallet.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblEnableTaskPallet.Location = New System.Drawing.Point(108, 84)
        Me.LblEnableTaskPallet.Name = "LblEnableTaskPallet"
        Me.LblEnableTaskPallet.Size = New System.Drawing.Size(201, 28)
        Me.LblEnableTaskPallet.TabIndex = 56
        Me.LblEnableTaskPallet.Text = "habilitar confirmacion de tareas de pallets"
        Me.LblEnableTaskPallet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 271.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 488.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblDepot, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LblDepotValue, 1, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(481, 60)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(56, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 53
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(112, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(261, 24)
        Me.LblOwnerValue.TabIndex = 54
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(61, 28)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 32)
        Me.LblDepot.TabIndex = 52
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = False
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(112, 30)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(261, 25)
        Me.LblDepotValue.TabIndex = 55
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 582)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(481, 24)
        Me.Panel3.TabIndex = 26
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
        'QueryOwnerDepotsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 606)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "QueryOwnerDepotsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QueryOwnerDepotsForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.GrbValidity.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.GrpPallet.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GrpCartonization.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabTask.ResumeLayout(False)
        Me.GrpTaskTypes.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TlsStatus.ResumeLayout(False)
        Me.TlsStatus.PerformLayout()
        Me.PnlHeadOwner.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSkipTask.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPutaway.ResumeLayout(False)
        Me.GrbLocationCrsDock.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.GrbPrintLabels.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.GrpPutaway.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPicking.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.GrbLocation.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.GrbResupply.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.GrpPicking.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
