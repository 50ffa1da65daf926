Partial Class CreateEditTmtRulesForm02
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtRulesForm02))
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.BtnDelCriteria = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnAddCriteria = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.GrpGeneralData = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNumberValue = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblNumber = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblType = New System.Windows.Forms.Label()
        Me.CmbTaskTypes = New System.Windows.Forms.ComboBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.tpDetalle = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkValidarLpn = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkValidarUbicacion = New System.Windows.Forms.CheckBox()
        Me.chkValidarSku = New System.Windows.Forms.CheckBox()
        Me.LblQuantityFunction = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkPickByOrder = New System.Windows.Forms.CheckBox()
        Me.CmbQuantityFunction = New System.Windows.Forms.ComboBox()
        Me.LblPickByOrder = New System.Windows.Forms.Label()
        Me.CmbPickLablType = New System.Windows.Forms.ComboBox()
        Me.ChkTaskByOrder = New System.Windows.Forms.CheckBox()
        Me.LblPickLablType = New System.Windows.Forms.Label()
        Me.LblTaskByOrder = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnCreate = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.Tabs = New System.Windows.Forms.TabControl()
        Me.TabRestrictions = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnDelRow = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnAddRow = New System.Windows.Forms.Button()
        Me.TabSortCriteria = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TabRuleSortCriteria = New System.Windows.Forms.TabPage()
        Me.CCLDatagridControlRulesSortCriteria = New TorreVo.CCLDatagridControl()
        Me.Panel8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.GrpGeneralData.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tpDetalle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Tabs.SuspendLayout()
        Me.TabRestrictions.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabSortCriteria.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.TabRuleSortCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnDown
        '
        Me.BtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDown.Location = New System.Drawing.Point(3, 31)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(58, 24)
        Me.BtnDown.TabIndex = 39
        Me.BtnDown.Text = "Down"
        Me.BtnDown.UseVisualStyleBackColor = True
        Me.BtnDown.Visible = False
        '
        'BtnDelCriteria
        '
        Me.BtnDelCriteria.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDelCriteria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnDelCriteria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelCriteria.Location = New System.Drawing.Point(92, 0)
        Me.BtnDelCriteria.Name = "BtnDelCriteria"
        Me.BtnDelCriteria.Size = New System.Drawing.Size(83, 24)
        Me.BtnDelCriteria.TabIndex = 37
        Me.BtnDelCriteria.Text = "Del Row -"
        Me.BtnDelCriteria.UseVisualStyleBackColor = True
        Me.BtnDelCriteria.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(83, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "|"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAddCriteria
        '
        Me.BtnAddCriteria.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAddCriteria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnAddCriteria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddCriteria.Location = New System.Drawing.Point(0, 0)
        Me.BtnAddCriteria.Name = "BtnAddCriteria"
        Me.BtnAddCriteria.Size = New System.Drawing.Size(83, 24)
        Me.BtnAddCriteria.TabIndex = 34
        Me.BtnAddCriteria.Text = "Add Row +"
        Me.BtnAddCriteria.UseVisualStyleBackColor = True
        Me.BtnAddCriteria.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TabControl1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(904, 220)
        Me.Panel8.TabIndex = 5
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.tpDetalle)
        Me.TabControl1.Location = New System.Drawing.Point(1, 44)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(899, 173)
        Me.TabControl1.TabIndex = 3
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.GrpGeneralData)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(891, 147)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "General"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'GrpGeneralData
        '
        Me.GrpGeneralData.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpGeneralData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpGeneralData.Location = New System.Drawing.Point(3, 3)
        Me.GrpGeneralData.Name = "GrpGeneralData"
        Me.GrpGeneralData.Size = New System.Drawing.Size(885, 141)
        Me.GrpGeneralData.TabIndex = 2
        Me.GrpGeneralData.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 306.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblNumberValue, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNumber, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblType, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTaskTypes, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(876, 122)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblNumberValue
        '
        Me.LblNumberValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberValue.AutoSize = False
        Me.LblNumberValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblNumberValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNumberValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumberValue.Location = New System.Drawing.Point(552, 2)
        Me.LblNumberValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblNumberValue.Name = "LblNumberValue"
        Me.LblNumberValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblNumberValue.Size = New System.Drawing.Size(296, 24)
        Me.LblNumberValue.TabIndex = 17
        Me.LblNumberValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = False
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(552, 30)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(296, 24)
        Me.LblDepotValue.TabIndex = 14
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumber
        '
        Me.LblNumber.AutoSize = True
        Me.LblNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNumber.Location = New System.Drawing.Point(491, 0)
        Me.LblNumber.Name = "LblNumber"
        Me.LblNumber.Size = New System.Drawing.Size(54, 28)
        Me.LblNumber.TabIndex = 13
        Me.LblNumber.Text = "NUMBER"
        Me.LblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(501, 28)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 28)
        Me.LblDepot.TabIndex = 10
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(552, 58)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(296, 24)
        Me.LblOwnerValue.TabIndex = 16
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOwner.Location = New System.Drawing.Point(406, 56)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(139, 28)
        Me.LblOwner.TabIndex = 15
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblType
        '
        Me.LblType.AutoSize = True
        Me.LblType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblType.Location = New System.Drawing.Point(92, 0)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(35, 28)
        Me.LblType.TabIndex = 8
        Me.LblType.Text = "TYPE"
        Me.LblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTaskTypes
        '
        Me.CmbTaskTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTaskTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTaskTypes.FormattingEnabled = True
        Me.CmbTaskTypes.Location = New System.Drawing.Point(133, 3)
        Me.CmbTaskTypes.Name = "CmbTaskTypes"
        Me.CmbTaskTypes.Size = New System.Drawing.Size(156, 21)
        Me.CmbTaskTypes.TabIndex = 1
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(47, 84)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 20
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 4)
        Me.TxtDescription.Location = New System.Drawing.Point(133, 87)
        Me.TxtDescription.MaxLength = 1024
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(715, 20)
        Me.TxtDescription.TabIndex = 3
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(89, 56)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 19
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtName, 2)
        Me.TxtName.Location = New System.Drawing.Point(133, 59)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(267, 20)
        Me.TxtName.TabIndex = 2
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(133, 31)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(156, 21)
        Me.CmbState.TabIndex = 4
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(85, 28)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 11
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpDetalle
        '
        Me.tpDetalle.Controls.Add(Me.GroupBox1)
        Me.tpDetalle.Location = New System.Drawing.Point(4, 22)
        Me.tpDetalle.Name = "tpDetalle"
        Me.tpDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetalle.Size = New System.Drawing.Size(891, 147)
        Me.tpDetalle.TabIndex = 1
        Me.tpDetalle.Text = "Detalle"
        Me.tpDetalle.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(885, 141)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 306.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkValidarLpn, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkValidarUbicacion, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkValidarSku, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblQuantityFunction, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkPickByOrder, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbQuantityFunction, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPickByOrder, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbPickLablType, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkTaskByOrder, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPickLablType, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTaskByOrder, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(874, 122)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'chkValidarLpn
        '
        Me.chkValidarLpn.AutoSize = True
        Me.chkValidarLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkValidarLpn.Location = New System.Drawing.Point(133, 87)
        Me.chkValidarLpn.Name = "chkValidarLpn"
        Me.chkValidarLpn.Size = New System.Drawing.Size(15, 22)
        Me.chkValidarLpn.TabIndex = 30
        Me.chkValidarLpn.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(67, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 28)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Validar Lpn"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(455, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 28)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Validar Ubicación"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkValidarUbicacion
        '
        Me.chkValidarUbicacion.AutoSize = True
        Me.chkValidarUbicacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkValidarUbicacion.Location = New System.Drawing.Point(551, 59)
        Me.chkValidarUbicacion.Name = "chkValidarUbicacion"
        Me.chkValidarUbicacion.Size = New System.Drawing.Size(15, 22)
        Me.chkValidarUbicacion.TabIndex = 31
        Me.chkValidarUbicacion.UseVisualStyleBackColor = True
        '
        'chkValidarSku
        '
        Me.chkValidarSku.AutoSize = True
        Me.chkValidarSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkValidarSku.Location = New System.Drawing.Point(133, 59)
        Me.chkValidarSku.Name = "chkValidarSku"
        Me.chkValidarSku.Size = New System.Drawing.Size(15, 22)
        Me.chkValidarSku.TabIndex = 29
        Me.chkValidarSku.UseVisualStyleBackColor = True
        '
        'LblQuantityFunction
        '
        Me.LblQuantityFunction.AutoSize = True
        Me.LblQuantityFunction.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblQuantityFunction.Location = New System.Drawing.Point(13, 0)
        Me.LblQuantityFunction.Name = "LblQuantityFunction"
        Me.LblQuantityFunction.Size = New System.Drawing.Size(114, 28)
        Me.LblQuantityFunction.TabIndex = 21
        Me.LblQuantityFunction.Text = "QUALITY_FUNCTION"
        Me.LblQuantityFunction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(66, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 28)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Validar Sku"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkPickByOrder
        '
        Me.ChkPickByOrder.AutoSize = True
        Me.ChkPickByOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPickByOrder.Location = New System.Drawing.Point(551, 31)
        Me.ChkPickByOrder.Name = "ChkPickByOrder"
        Me.ChkPickByOrder.Size = New System.Drawing.Size(15, 22)
        Me.ChkPickByOrder.TabIndex = 25
        Me.ChkPickByOrder.UseVisualStyleBackColor = True
        '
        'CmbQuantityFunction
        '
        Me.CmbQuantityFunction.FormattingEnabled = True
        Me.CmbQuantityFunction.Location = New System.Drawing.Point(133, 3)
        Me.CmbQuantityFunction.Name = "CmbQuantityFunction"
        Me.CmbQuantityFunction.Size = New System.Drawing.Size(184, 21)
        Me.CmbQuantityFunction.TabIndex = 22
        '
        'LblPickByOrder
        '
        Me.LblPickByOrder.AutoSize = True
        Me.LblPickByOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPickByOrder.Location = New System.Drawing.Point(509, 28)
        Me.LblPickByOrder.Name = "LblPickByOrder"
        Me.LblPickByOrder.Size = New System.Drawing.Size(36, 28)
        Me.LblPickByOrder.TabIndex = 23
        Me.LblPickByOrder.Text = "Orden"
        Me.LblPickByOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbPickLablType
        '
        Me.CmbPickLablType.FormattingEnabled = True
        Me.CmbPickLablType.Location = New System.Drawing.Point(551, 3)
        Me.CmbPickLablType.Name = "CmbPickLablType"
        Me.CmbPickLablType.Size = New System.Drawing.Size(184, 21)
        Me.CmbPickLablType.TabIndex = 26
        '
        'ChkTaskByOrder
        '
        Me.ChkTaskByOrder.AutoSize = True
        Me.ChkTaskByOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkTaskByOrder.Location = New System.Drawing.Point(133, 31)
        Me.ChkTaskByOrder.Name = "ChkTaskByOrder"
        Me.ChkTaskByOrder.Size = New System.Drawing.Size(15, 22)
        Me.ChkTaskByOrder.TabIndex = 27
        Me.ChkTaskByOrder.UseVisualStyleBackColor = True
        '
        'LblPickLablType
        '
        Me.LblPickLablType.AutoSize = True
        Me.LblPickLablType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPickLablType.Location = New System.Drawing.Point(485, 0)
        Me.LblPickLablType.Name = "LblPickLablType"
        Me.LblPickLablType.Size = New System.Drawing.Size(60, 28)
        Me.LblPickLablType.TabIndex = 24
        Me.LblPickLablType.Text = "Label Type"
        Me.LblPickLablType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaskByOrder
        '
        Me.LblTaskByOrder.AutoSize = True
        Me.LblTaskByOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskByOrder.Location = New System.Drawing.Point(18, 28)
        Me.LblTaskByOrder.Name = "LblTaskByOrder"
        Me.LblTaskByOrder.Size = New System.Drawing.Size(109, 28)
        Me.LblTaskByOrder.TabIndex = 28
        Me.LblTaskByOrder.Text = "Tarea por documento"
        Me.LblTaskByOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnDelCriteria)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.BtnAddCriteria)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(890, 24)
        Me.Panel5.TabIndex = 2
        '
        'BtnUp
        '
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUp.Location = New System.Drawing.Point(3, 0)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(58, 24)
        Me.BtnUp.TabIndex = 38
        Me.BtnUp.Text = "Up"
        Me.BtnUp.UseVisualStyleBackColor = True
        Me.BtnUp.Visible = False
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(904, 38)
        Me.PnlHeader.TabIndex = 27
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(904, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnCreate)
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(604, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnCreate
        '
        Me.BtnCreate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCreate.Image = CType(resources.GetObject("BtnCreate.Image"), System.Drawing.Image)
        Me.BtnCreate.Location = New System.Drawing.Point(0, 0)
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(87, 32)
        Me.BtnCreate.TabIndex = 6
        Me.BtnCreate.Text = "CREATE"
        Me.BtnCreate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(131, 0)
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
        Me.BtnClose.Location = New System.Drawing.Point(218, 0)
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 529)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(904, 24)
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.Tabs)
        Me.PnlBody.Controls.Add(Me.Panel8)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(904, 529)
        Me.PnlBody.TabIndex = 28
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabRestrictions)
        Me.Tabs.Controls.Add(Me.TabSortCriteria)
        Me.Tabs.Controls.Add(Me.TabRuleSortCriteria)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Location = New System.Drawing.Point(0, 220)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(904, 309)
        Me.Tabs.TabIndex = 3
        '
        'TabRestrictions
        '
        Me.TabRestrictions.Controls.Add(Me.DataGridView1)
        Me.TabRestrictions.Controls.Add(Me.Panel4)
        Me.TabRestrictions.Location = New System.Drawing.Point(4, 22)
        Me.TabRestrictions.Name = "TabRestrictions"
        Me.TabRestrictions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRestrictions.Size = New System.Drawing.Size(896, 283)
        Me.TabRestrictions.TabIndex = 0
        Me.TabRestrictions.Text = "Restrictions"
        Me.TabRestrictions.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 27)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(890, 253)
        Me.DataGridView1.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnDelRow)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.BtnAddRow)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(890, 24)
        Me.Panel4.TabIndex = 1
        '
        'BtnDelRow
        '
        Me.BtnDelRow.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDelRow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnDelRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelRow.Location = New System.Drawing.Point(92, 0)
        Me.BtnDelRow.Name = "BtnDelRow"
        Me.BtnDelRow.Size = New System.Drawing.Size(83, 24)
        Me.BtnDelRow.TabIndex = 37
        Me.BtnDelRow.Text = "Del Row -"
        Me.BtnDelRow.UseVisualStyleBackColor = True
        Me.BtnDelRow.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(83, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(9, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "|"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAddRow
        '
        Me.BtnAddRow.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAddRow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnAddRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddRow.Location = New System.Drawing.Point(0, 0)
        Me.BtnAddRow.Name = "BtnAddRow"
        Me.BtnAddRow.Size = New System.Drawing.Size(83, 24)
        Me.BtnAddRow.TabIndex = 34
        Me.BtnAddRow.Text = "Add Row +"
        Me.BtnAddRow.UseVisualStyleBackColor = True
        Me.BtnAddRow.Visible = False
        '
        'TabSortCriteria
        '
        Me.TabSortCriteria.Controls.Add(Me.Panel6)
        Me.TabSortCriteria.Controls.Add(Me.Panel7)
        Me.TabSortCriteria.Controls.Add(Me.Panel5)
        Me.TabSortCriteria.Location = New System.Drawing.Point(4, 22)
        Me.TabSortCriteria.Name = "TabSortCriteria"
        Me.TabSortCriteria.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSortCriteria.Size = New System.Drawing.Size(896, 283)
        Me.TabSortCriteria.TabIndex = 1
        Me.TabSortCriteria.Text = "SortCriteria"
        Me.TabSortCriteria.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.DataGridView2)
        Me.Panel6.Location = New System.Drawing.Point(6, 34)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(575, 193)
        Me.Panel6.TabIndex = 5
        '
        'DataGridView2
        '
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(575, 193)
        Me.DataGridView2.TabIndex = 7
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnDown)
        Me.Panel7.Controls.Add(Me.BtnUp)
        Me.Panel7.Location = New System.Drawing.Point(587, 103)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(64, 55)
        Me.Panel7.TabIndex = 4
        Me.Panel7.Visible = False
        '
        'TabRuleSortCriteria
        '
        Me.TabRuleSortCriteria.Controls.Add(Me.CCLDatagridControlRulesSortCriteria)
        Me.TabRuleSortCriteria.Location = New System.Drawing.Point(4, 22)
        Me.TabRuleSortCriteria.Name = "TabRuleSortCriteria"
        Me.TabRuleSortCriteria.Size = New System.Drawing.Size(896, 283)
        Me.TabRuleSortCriteria.TabIndex = 2
        Me.TabRuleSortCriteria.Text = "RuleSortCriteria"
        Me.TabRuleSortCriteria.UseVisualStyleBackColor = True
        '
        'CCLDatagridControlRulesSortCriteria
        '
        Me.CCLDatagridControlRulesSortCriteria.BackColor = System.Drawing.Color.White
        Me.CCLDatagridControlRulesSortCriteria.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControlRulesSortCriteria.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControlRulesSortCriteria.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControlRulesSortCriteria.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControlRulesSortCriteria.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControlRulesSortCriteria.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControlRulesSortCriteria.CCLContexto = Nothing
        Me.CCLDatagridControlRulesSortCriteria.CCLEditarConDobleClic = True
        Me.CCLDatagridControlRulesSortCriteria.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControlRulesSortCriteria.CCLLayoutType = Nothing
        Me.CCLDatagridControlRulesSortCriteria.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.SoloLectura
        Me.CCLDatagridControlRulesSortCriteria.CCLOrdenamientoById = ""
        Me.CCLDatagridControlRulesSortCriteria.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControlRulesSortCriteria.CCLPanelEncabezadoVisible = False
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteAgregar = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteEditar = False
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteEliminar = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteExportar = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteExportarExcel = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteGrafico = False
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControlRulesSortCriteria.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControlRulesSortCriteria.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControlRulesSortCriteria.CCLSeleccionMultiple = False
        Me.CCLDatagridControlRulesSortCriteria.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Manual
        Me.CCLDatagridControlRulesSortCriteria.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Popup
        Me.CCLDatagridControlRulesSortCriteria.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.Popup
        Me.CCLDatagridControlRulesSortCriteria.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CCLDatagridControlRulesSortCriteria.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControlRulesSortCriteria.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControlRulesSortCriteria.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControlRulesSortCriteria.CCLTituloVer = "Ver"
        Me.CCLDatagridControlRulesSortCriteria.CCLVerColumnasCantidadMaxima = CType(10, Short)
        Me.CCLDatagridControlRulesSortCriteria.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControlRulesSortCriteria.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControlRulesSortCriteria.CeldaConError = False
        Me.CCLDatagridControlRulesSortCriteria.ConfimandoCambios = False
        Me.CCLDatagridControlRulesSortCriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControlRulesSortCriteria.Filtro = "True"
        Me.CCLDatagridControlRulesSortCriteria.Location = New System.Drawing.Point(0, 0)
        Me.CCLDatagridControlRulesSortCriteria.MensajeError = ""
        Me.CCLDatagridControlRulesSortCriteria.Name = "CCLDatagridControlRulesSortCriteria"
        Me.CCLDatagridControlRulesSortCriteria.Size = New System.Drawing.Size(896, 283)
        Me.CCLDatagridControlRulesSortCriteria.TabIndex = 15
        Me.CCLDatagridControlRulesSortCriteria.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.ModificandoUnRegistro
        '
        'CreateEditTmtRulesForm02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(904, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "CreateEditTmtRulesForm02"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtRulesForm02"
        Me.Panel8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.GrpGeneralData.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tpDetalle.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.Tabs.ResumeLayout(False)
        Me.TabRestrictions.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabSortCriteria.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.TabRuleSortCriteria.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
