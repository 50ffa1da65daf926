Partial Class EditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTlyRackPositionsForm))
        Me.GrpDimensions = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.LblUomTotalDimensions = New System.Windows.Forms.Label()
        Me.LblTotalDimensions = New System.Windows.Forms.Label()
        Me.LblDepth = New System.Windows.Forms.Label()
        Me.LblHeight = New System.Windows.Forms.Label()
        Me.LblWigth = New System.Windows.Forms.Label()
        Me.TxtHeight = New System.Windows.Forms.TextBox()
        Me.TxtWidth = New System.Windows.Forms.TextBox()
        Me.TxtDepth = New System.Windows.Forms.TextBox()
        Me.LblUoms = New System.Windows.Forms.Label()
        Me.LblUomHeight = New System.Windows.Forms.Label()
        Me.LblUomWidth = New System.Windows.Forms.Label()
        Me.LblUomDepth = New System.Windows.Forms.Label()
        Me.LblTotalDimensionsValue = New System.Windows.Forms.Label()
        Me.ChkUoms = New System.Windows.Forms.CheckBox()
        Me.ChkHeightSize = New System.Windows.Forms.CheckBox()
        Me.ChkWithSize = New System.Windows.Forms.CheckBox()
        Me.ChkDepthSize = New System.Windows.Forms.CheckBox()
        Me.CmbUoms = New System.Windows.Forms.ComboBox()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpAllowedLpns = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAllowedLpns = New System.Windows.Forms.Label()
        Me.TxtAllowedLpns = New System.Windows.Forms.TextBox()
        Me.ChkQtyLpns = New System.Windows.Forms.CheckBox()
        Me.GrpCharacteristics = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkPIA = New System.Windows.Forms.CheckBox()
        Me.LblPIA = New System.Windows.Forms.Label()
        Me.PnlPIA = New System.Windows.Forms.Panel()
        Me.RbtPiaN = New System.Windows.Forms.RadioButton()
        Me.RbtPiaYes = New System.Windows.Forms.RadioButton()
        Me.ChkState = New System.Windows.Forms.CheckBox()
        Me.ChkRackTypes = New System.Windows.Forms.CheckBox()
        Me.LblItem = New System.Windows.Forms.Label()
        Me.LblMultireference = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblTypeRackPosition = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnSupplyArea = New System.Windows.Forms.Button()
        Me.BtnInputArea = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbAreaSupply = New System.Windows.Forms.ComboBox()
        Me.CmbAreaInput = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LblAreaInput = New System.Windows.Forms.Label()
        Me.LblAreaSupply = New System.Windows.Forms.Label()
        Me.LblAreaPicking = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.CmbRackPositionTypes = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RbtNo = New System.Windows.Forms.RadioButton()
        Me.RbtYes = New System.Windows.Forms.RadioButton()
        Me.LblRackTypes = New System.Windows.Forms.Label()
        Me.CmbRackTypes = New System.Windows.Forms.ComboBox()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblItemValue = New System.Windows.Forms.Label()
        Me.ChkMultireference = New System.Windows.Forms.CheckBox()
        Me.ChkTypeRackPosition = New System.Windows.Forms.CheckBox()
        Me.ChkOwner = New System.Windows.Forms.CheckBox()
        Me.ChkItem = New System.Windows.Forms.CheckBox()
        Me.ChkAreaPicking = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.BtnOwnersSupr = New System.Windows.Forms.Button()
        Me.BtnOwners = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.BtnItemsSupr = New System.Windows.Forms.Button()
        Me.BtnItems = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.ChkAreaSupply = New System.Windows.Forms.CheckBox()
        Me.ChkAreaInput = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.BtnPickingArea = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbAreaPicking = New System.Windows.Forms.ComboBox()
        Me.GrpRackPositionsSelect = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDepthsValue = New System.Windows.Forms.Label()
        Me.LblHeightsValue = New System.Windows.Forms.Label()
        Me.LblColumsValue = New System.Windows.Forms.Label()
        Me.LblRackPositionsSelect = New System.Windows.Forms.Label()
        Me.LblColumns = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnDetail = New System.Windows.Forms.Button()
        Me.LblRackPositionsSelectValue = New System.Windows.Forms.Label()
        Me.PnlLine = New System.Windows.Forms.Panel()
        Me.LblHeights = New System.Windows.Forms.Label()
        Me.LblDepths = New System.Windows.Forms.Label()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrpDimensions.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpAllowedLpns.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GrpCharacteristics.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PnlPIA.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GrpRackPositionsSelect.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpDimensions
        '
        Me.GrpDimensions.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDimensions.Location = New System.Drawing.Point(579, 167)
        Me.GrpDimensions.Name = "GrpDimensions"
        Me.GrpDimensions.Size = New System.Drawing.Size(277, 173)
        Me.GrpDimensions.TabIndex = 3
        Me.GrpDimensions.TabStop = False
        Me.GrpDimensions.Text = "Dimensions"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel7, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblTotalDimensions, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDepth, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblHeight, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblWigth, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtHeight, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtWidth, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDepth, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUoms, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomHeight, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomWidth, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomDepth, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblTotalDimensionsValue, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkUoms, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkHeightSize, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkWithSize, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkDepthSize, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbUoms, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(266, 143)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Lbl3)
        Me.Panel7.Controls.Add(Me.LblUomTotalDimensions)
        Me.Panel7.Location = New System.Drawing.Point(183, 115)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(124, 25)
        Me.Panel7.TabIndex = 5
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl3.Location = New System.Drawing.Point(39, 0)
        Me.Lbl3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(13, 13)
        Me.Lbl3.TabIndex = 29
        Me.Lbl3.Text = "3"
        Me.Lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl3.Visible = False
        '
        'LblUomTotalDimensions
        '
        Me.LblUomTotalDimensions.AutoSize = True
        Me.LblUomTotalDimensions.BackColor = System.Drawing.Color.Transparent
        Me.LblUomTotalDimensions.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUomTotalDimensions.Location = New System.Drawing.Point(0, 0)
        Me.LblUomTotalDimensions.Name = "LblUomTotalDimensions"
        Me.LblUomTotalDimensions.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblUomTotalDimensions.Size = New System.Drawing.Size(39, 19)
        Me.LblUomTotalDimensions.TabIndex = 28
        Me.LblUomTotalDimensions.Text = "UOMS"
        Me.LblUomTotalDimensions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalDimensions
        '
        Me.LblTotalDimensions.AutoSize = True
        Me.LblTotalDimensions.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTotalDimensions.Location = New System.Drawing.Point(67, 112)
        Me.LblTotalDimensions.Name = "LblTotalDimensions"
        Me.LblTotalDimensions.Size = New System.Drawing.Size(39, 31)
        Me.LblTotalDimensions.TabIndex = 25
        Me.LblTotalDimensions.Text = "UOMS"
        Me.LblTotalDimensions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepth
        '
        Me.LblDepth.AutoSize = True
        Me.LblDepth.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepth.Location = New System.Drawing.Point(62, 84)
        Me.LblDepth.Name = "LblDepth"
        Me.LblDepth.Size = New System.Drawing.Size(44, 28)
        Me.LblDepth.TabIndex = 13
        Me.LblDepth.Text = "DEPTH"
        Me.LblDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHeight
        '
        Me.LblHeight.AutoSize = True
        Me.LblHeight.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeight.Location = New System.Drawing.Point(58, 28)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(48, 28)
        Me.LblHeight.TabIndex = 12
        Me.LblHeight.Text = "HEIGHT"
        Me.LblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblWigth
        '
        Me.LblWigth.AutoSize = True
        Me.LblWigth.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblWigth.Location = New System.Drawing.Point(62, 56)
        Me.LblWigth.Name = "LblWigth"
        Me.LblWigth.Size = New System.Drawing.Size(44, 28)
        Me.LblWigth.TabIndex = 14
        Me.LblWigth.Text = "WIDTH"
        Me.LblWigth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtHeight
        '
        Me.TxtHeight.Location = New System.Drawing.Point(132, 31)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.Size = New System.Drawing.Size(44, 20)
        Me.TxtHeight.TabIndex = 16
        '
        'TxtWidth
        '
        Me.TxtWidth.Location = New System.Drawing.Point(132, 59)
        Me.TxtWidth.Name = "TxtWidth"
        Me.TxtWidth.Size = New System.Drawing.Size(44, 20)
        Me.TxtWidth.TabIndex = 17
        '
        'TxtDepth
        '
        Me.TxtDepth.Location = New System.Drawing.Point(132, 87)
        Me.TxtDepth.Name = "TxtDepth"
        Me.TxtDepth.Size = New System.Drawing.Size(44, 20)
        Me.TxtDepth.TabIndex = 18
        '
        'LblUoms
        '
        Me.LblUoms.AutoSize = True
        Me.LblUoms.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUoms.Location = New System.Drawing.Point(67, 0)
        Me.LblUoms.Name = "LblUoms"
        Me.LblUoms.Size = New System.Drawing.Size(39, 28)
        Me.LblUoms.TabIndex = 19
        Me.LblUoms.Text = "UOMS"
        Me.LblUoms.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUomHeight
        '
        Me.LblUomHeight.AutoSize = True
        Me.LblUomHeight.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUomHeight.Location = New System.Drawing.Point(183, 28)
        Me.LblUomHeight.Name = "LblUomHeight"
        Me.LblUomHeight.Size = New System.Drawing.Size(39, 28)
        Me.LblUomHeight.TabIndex = 21
        Me.LblUomHeight.Text = "UOMS"
        Me.LblUomHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUomWidth
        '
        Me.LblUomWidth.AutoSize = True
        Me.LblUomWidth.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUomWidth.Location = New System.Drawing.Point(183, 56)
        Me.LblUomWidth.Name = "LblUomWidth"
        Me.LblUomWidth.Size = New System.Drawing.Size(39, 28)
        Me.LblUomWidth.TabIndex = 22
        Me.LblUomWidth.Text = "UOMS"
        Me.LblUomWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUomDepth
        '
        Me.LblUomDepth.AutoSize = True
        Me.LblUomDepth.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUomDepth.Location = New System.Drawing.Point(183, 84)
        Me.LblUomDepth.Name = "LblUomDepth"
        Me.LblUomDepth.Size = New System.Drawing.Size(39, 28)
        Me.LblUomDepth.TabIndex = 23
        Me.LblUomDepth.Text = "UOMS"
        Me.LblUomDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalDimensionsValue
        '
        Me.LblTotalDimensionsValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTotalDimensionsValue.AutoSize = False
        Me.LblTotalDimensionsValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalDimensionsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalDimensionsValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalDimensionsValue.Location = New System.Drawing.Point(133, 116)
        Me.LblTotalDimensionsValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTotalDimensionsValue.Name = "LblTotalDimensionsValue"
        Me.LblTotalDimensionsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalDimensionsValue.Size = New System.Drawing.Size(43, 21)
        Me.LblTotalDimensionsValue.TabIndex = 26
        Me.LblTotalDimensionsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkUoms
        '
        Me.ChkUoms.AutoSize = True
        Me.ChkUoms.Location = New System.Drawing.Point(112, 3)
        Me.ChkUoms.Name = "ChkUoms"
        Me.ChkUoms.Size = New System.Drawing.Size(14, 14)
        Me.ChkUoms.TabIndex = 44
        Me.ChkUoms.UseVisualStyleBackColor = True
        '
        'ChkHeightSize
        '
        Me.ChkHeightSize.AutoSize = True
        Me.ChkHeightSize.Location = New System.Drawing.Point(112, 31)
        Me.ChkHeightSize.Name = "ChkHeightSize"
        Me.ChkHeightSize.Size = New System.Drawing.Size(14, 14)
        Me.ChkHeightSize.TabIndex = 45
        Me.ChkHeightSize.UseVisualStyleBackColor = True
        '
        'ChkWithSize
        '
        Me.ChkWithSize.AutoSize = True
        Me.ChkWithSize.Location = New System.Drawing.Point(112, 59)
        Me.ChkWithSize.Name = "ChkWithSize"
        Me.ChkWithSize.Size = New System.Drawing.Size(14, 14)
        Me.ChkWithSize.TabIndex = 46
        Me.ChkWithSize.UseVisualStyleBackColor = True
        '
        'ChkDepthSize
        '
        Me.ChkDepthSize.AutoSize = True
        Me.ChkDepthSize.Location = New System.Drawing.Point(112, 87)
        Me.ChkDepthSize.Name = "ChkDepthSize"
        Me.ChkDepthSize.Size = New System.Drawing.Size(14, 14)
        Me.ChkDepthSize.TabIndex = 47
        Me.ChkDepthSize.UseVisualStyleBackColor = True
        '
        'CmbUoms
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.CmbUoms, 2)
        Me.CmbUoms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUoms.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbUoms.FormattingEnabled = True
        Me.CmbUoms.Location = New System.Drawing.Point(132, 3)
        Me.CmbUoms.Name = "CmbUoms"
        Me.CmbUoms.Size = New System.Drawing.Size(130, 21)
        Me.CmbUoms.TabIndex = 48
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpAllowedLpns)
        Me.PnlBody.Controls.Add(Me.GrpCharacteristics)
        Me.PnlBody.Controls.Add(Me.GrpRackPositionsSelect)
        Me.PnlBody.Controls.Add(Me.GrpDimensions)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(864, 345)
        Me.PnlBody.TabIndex = 22
        '
        'GrpAllowedLpns
        '
        Me.GrpAllowedLpns.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpAllowedLpns.Location = New System.Drawing.Point(579, 100)
        Me.GrpAllowedLpns.Name = "GrpAllowedLpns"
        Me.GrpAllowedLpns.Size = New System.Drawing.Size(277, 61)
        Me.GrpAllowedLpns.TabIndex = 7
        Me.GrpAllowedLpns.TabStop = False
        Me.GrpAllowedLpns.Text = "Lpns"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LblAllowedLpns, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtAllowedLpns, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChkQtyLpns, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(256, 28)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'LblAllowedLpns
        '
        Me.LblAllowedLpns.AutoSize = True
        Me.LblAllowedLpns.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAllowedLpns.Location = New System.Drawing.Point(71, 0)
        Me.LblAllowedLpns.Name = "LblAllowedLpns"
        Me.LblAllowedLpns.Size = New System.Drawing.Size(35, 28)
        Me.LblAllowedLpns.TabIndex = 20
        Me.LblAllowedLpns.Text = "LPNS"
        Me.LblAllowedLpns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAllowedLpns
        '
        Me.TxtAllowedLpns.Location = New System.Drawing.Point(132, 3)
        Me.TxtAllowedLpns.Name = "TxtAllowedLpns"
        Me.TxtAllowedLpns.Size = New System.Drawing.Size(44, 20)
        Me.TxtAllowedLpns.TabIndex = 21
        '
        'ChkQtyLpns
        '
        Me.ChkQtyLpns.AutoSize = True
        Me.ChkQtyLpns.Location = New System.Drawing.Point(112, 3)
        Me.ChkQtyLpns.Name = "ChkQtyLpns"
        Me.ChkQtyLpns.Size = New System.Drawing.Size(14, 14)
        Me.ChkQtyLpns.TabIndex = 45
        Me.ChkQtyLpns.UseVisualStyleBackColor = True
        '
        'GrpCharacteristics
        '
        Me.GrpCharacteristics.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpCharacteristics.Location = New System.Drawing.Point(11, 97)
        Me.GrpCharacteristics.Name = "GrpCharacteristics"
        Me.GrpCharacteristics.Size = New System.Drawing.Size(562, 243)
        Me.GrpCharacteristics.TabIndex = 6
        Me.GrpCharacteristics.TabStop = False
        Me.GrpCharacteristics.Text = "Characteristics"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 168.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ChkPIA, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPIA, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.PnlPIA, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkState, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkRackTypes, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblItem, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblMultireference, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblState, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTypeRackPosition, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblAreaPicking, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbState, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbRackPositionTypes, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel6, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblRackTypes, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbRackTypes, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOwner, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOwnerValue, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblItemValue, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkMultireference, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkTypeRackPosition, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkOwner, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkItem, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkAreaPicking, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel9, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel10, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel11, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel12, 5, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(552, 189)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ChkPIA
        '
        Me.ChkPIA.AutoSize = True
        Me.ChkPIA.Location = New System.Drawing.Point(118, 93)
        Me.ChkPIA.Name = "ChkPIA"
        Me.ChkPIA.Size = New System.Drawing.Size(14, 14)
        Me.ChkPIA.TabIndex = 40
        Me.ChkPIA.UseVisualStyleBackColor = True
        '
        'LblPIA
        '
        Me.LblPIA.AutoSize = True
        Me.LblPIA.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPIA.Location = New System.Drawing.Point(88, 90)
        Me.LblPIA.Name = "LblPIA"
        Me.LblPIA.Size = New System.Drawing.Size(24, 34)
        Me.LblPIA.TabIndex = 38
        Me.LblPIA.Text = "PIA"
        Me.LblPIA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlPIA
        '
        Me.PnlPIA.Controls.Add(Me.RbtPiaN)
        Me.PnlPIA.Controls.Add(Me.RbtPiaYes)
        Me.PnlPIA.Location = New System.Drawing.Point(138, 93)
        Me.PnlPIA.Name = "PnlPIA"
        Me.PnlPIA.Size = New System.Drawing.Size(109, 26)
        Me.PnlPIA.TabIndex = 39
        '
        'RbtPiaN
        '
        Me.RbtPiaN.AutoSize = True
        Me.RbtPiaN.Checked = True
        Me.RbtPiaN.Dock = System.Windows.Forms.DockStyle.Left
        Me.RbtPiaN.Location = New System.Drawing.Point(32, 0)
        Me.RbtPiaN.Name = "RbtPiaN"
        Me.RbtPiaN.Size = New System.Drawing.Size(33, 26)
        Me.RbtPiaN.TabIndex = 1
        Me.RbtPiaN.TabStop = True
        Me.RbtPiaN.Text = "N"
        Me.RbtPiaN.UseVisualStyleBackColor = True
        '
        'RbtPiaYes
        '
        Me.RbtPiaYes.AutoSize = True
        Me.RbtPiaYes.Dock = System.Windows.Forms.DockStyle.Left
        Me.RbtPiaYes.Location = New System.Drawing.Point(0, 0)
        Me.RbtPiaYes.Name = "RbtPiaYes"
        Me.RbtPiaYes.Size = New System.Drawing.Size(32, 26)
        Me.RbtPiaYes.TabIndex = 0
        Me.RbtPiaYes.Text = "Y"
        Me.RbtPiaYes.UseVisualStyleBackColor = True
        '
        'ChkState
        '
        Me.ChkState.AutoSize = True
        Me.ChkState.Location = New System.Drawing.Point(118, 31)
        Me.ChkState.Name = "ChkState"
        Me.ChkState.Size = New System.Drawing.Size(14, 14)
        Me.ChkState.TabIndex = 38
        Me.ChkState.UseVisualStyleBackColor = True
        '
        'ChkRackTypes
        '
        Me.ChkRackTypes.AutoSize = True
        Me.ChkRackTypes.Location = New System.Drawing.Point(363, 3)
        Me.ChkRackTypes.Name = "ChkRackTypes"
        Me.ChkRackTypes.Size = New System.Drawing.Size(15, 14)
        Me.ChkRackTypes.TabIndex = 37
        Me.ChkRackTypes.UseVisualStyleBackColor = True
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblItem.Location = New System.Drawing.Point(79, 154)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(33, 35)
        Me.LblItem.TabIndex = 23
        Me.LblItem.Text = "ITEM"
        Me.LblItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMultireference
        '
        Me.LblMultireference.AutoSize = True
        Me.LblMultireference.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblMultireference.Location = New System.Drawing.Point(7, 0)
        Me.LblMultireference.Name = "LblMultireference"
        Me.LblMultireference.Size = New System.Drawing.Size(105, 28)
        Me.LblMultireference.TabIndex = 8
        Me.LblMultireference.Text = "MULTIREFERENCE"
        Me.LblMultireference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(70, 28)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 9
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTypeRackPosition
        '
        Me.LblTypeRackPosition.AutoSize = True
        Me.LblTypeRackPosition.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTypeRackPosition.Location = New System.Drawing.Point(45, 56)
        Me.LblTypeRackPosition.Name = "LblTypeRackPosition"
        Me.LblTypeRackPosition.Size = New System.Drawing.Size(67, 34)
        Me.LblTypeRackPosition.TabIndex = 10
        Me.LblTypeRackPosition.Text = "TYPE RACK POSITION"
        Me.LblTypeRackPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnSupplyArea)
        Me.Panel5.Controls.Add(Me.BtnInputArea)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.CmbAreaSupply)
        Me.Panel5.Controls.Add(Me.CmbAreaInput)
        Me.Panel5.Location = New System.Drawing.Point(387, 59)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(162, 24)
        Me.Panel5.TabIndex = 13
        '
        'BtnSupplyArea
        '
        Me.BtnSupplyArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSupplyArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnSupplyArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSupplyArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSupplyArea.Location = New System.Drawing.Point(275, 0)
        Me.BtnSupplyArea.Name = "BtnSupplyArea"
        Me.BtnSupplyArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnSupplyArea.Size = New System.Drawing.Size(30, 24)
        Me.BtnSupplyArea.TabIndex = 51
        Me.BtnSupplyArea.Text = "*"
        Me.BtnSupplyArea.UseVisualStyleBackColor = True
        Me.BtnSupplyArea.Visible = False
        '
        'BtnInputArea
        '
        Me.BtnInputArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnInputArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnInputArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInputArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInputArea.Location = New System.Drawing.Point(245, 0)
        Me.BtnInputArea.Name = "BtnInputArea"
        Me.BtnInputArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnInputArea.Size = New System.Drawing.Size(30, 24)
        Me.BtnInputArea.TabIndex = 50
        Me.BtnInputArea.Text = "*"
        Me.BtnInputArea.UseVisualStyleBackColor = True
        Me.BtnInputArea.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(236, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(9, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "|"
        '
        'CmbAreaSupply
        '
        Me.CmbAreaSupply.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaSupply.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaSupply.DropDownWidth = 160
        Me.CmbAreaSupply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaSupply.FormattingEnabled = True
        Me.CmbAreaSupply.Location = New System.Drawing.Point(119, 0)
        Me.CmbAreaSupply.Name = "CmbAreaSupply"
        Me.CmbAreaSupply.Size = New System.Drawing.Size(117, 21)
        Me.CmbAreaSupply.TabIndex = 15
        Me.CmbAreaSupply.Visible = False
        '
        'CmbAreaInput
        '
        Me.CmbAreaInput.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaInput.DropDownWidth = 150
        Me.CmbAreaInput.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaInput.FormattingEnabled = True
        Me.CmbAreaInput.Location = New System.Drawing.Point(0, 0)
        Me.CmbAreaInput.Name = "CmbAreaInput"
        Me.CmbAreaInput.Size = New System.Drawing.Size(119, 21)
        Me.CmbAreaInput.TabIndex = 15
        Me.CmbAreaInput.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LblAreaInput)
        Me.Panel4.Controls.Add(Me.LblAreaSupply)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(253, 59)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(104, 28)
        Me.Panel4.TabIndex = 12
        '
        'LblAreaInput
        '
        Me.LblAreaInput.AutoSize = True
        Me.LblAreaInput.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAreaInput.Location = New System.Drawing.Point(64, 0)
        Me.LblAreaInput.Name = "LblAreaInput"
        Me.LblAreaInput.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblAreaInput.Size = New System.Drawing.Size(20, 19)
        Me.LblAreaInput.TabIndex = 12
        Me.LblAreaInput.Text = "A2"
        Me.LblAreaInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAreaInput.Visible = False
        '
        'LblAreaSupply
        '
        Me.LblAreaSupply.AutoSize = True
        Me.LblAreaSupply.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAreaSupply.Location = New System.Drawing.Point(84, 0)
        Me.LblAreaSupply.Name = "LblAreaSupply"
        Me.LblAreaSupply.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblAreaSupply.Size = New System.Drawing.Size(20, 19)
        Me.LblAreaSupply.TabIndex = 11
        Me.LblAreaSupply.Text = "A1"
        Me.LblAreaSupply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAreaSupply.Visible = False
        '
        'LblAreaPicking
        '
        Me.LblAreaPicking.AutoSize = True
        Me.LblAreaPicking.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAreaPicking.Location = New System.Drawing.Point(337, 90)
        Me.LblAreaPicking.Name = "LblAreaPicking"
        Me.LblAreaPicking.Size = New System.Drawing.Size(20, 34)
        Me.LblAreaPicking.TabIndex = 14
        Me.LblAreaPicking.Text = "A2"
        Me.LblAreaPicking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAreaPicking.Visible = False
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.DropDownWidth = 200
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(138, 31)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(109, 21)
        Me.CmbState.TabIndex = 13
        '
        'CmbRackPositionTypes
        '
        Me.CmbRackPositionTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRackPositionTypes.DropDownWidth = 140
        Me.CmbRackPositionTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbRackPositionTypes.FormattingEnabled = True
        Me.CmbRackPositionTypes.Location = New System.Drawing.Point(138, 59)
        Me.CmbRackPositionTypes.Name = "CmbRackPositionTypes"
        Me.CmbRackPositionTypes.Size = New System.Drawing.Size(109, 21)
        Me.CmbRackPositionTypes.TabIndex = 14
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RbtNo)
        Me.Panel6.Controls.Add(Me.RbtYes)
        Me.Panel6.Location = New System.Drawing.Point(138, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(109, 22)
        Me.Panel6.TabIndex = 19
        '
        'RbtNo
        '
        Me.RbtNo.AutoSize = True
        Me.RbtNo.Location = New System.Drawing.Point(43, 4)
        Me.RbtNo.Name = "RbtNo"
        Me.RbtNo.Size = New System.Drawing.Size(33, 17)
        Me.RbtNo.TabIndex = 11
        Me.RbtNo.TabStop = True
        Me.RbtNo.Text = "N"
        Me.RbtNo.UseVisualStyleBackColor = True
        '
        'RbtYes
        '
        Me.RbtYes.AutoSize = True
        Me.RbtYes.Location = New System.Drawing.Point(4, 4)
        Me.RbtYes.Name = "RbtYes"
        Me.RbtYes.Size = New System.Drawing.Size(32, 17)
        Me.RbtYes.TabIndex = 11
        Me.RbtYes.TabStop = True
        Me.RbtYes.Text = "Y"
        Me.RbtYes.UseVisualStyleBackColor = True
        '
        'LblRackTypes
        '
        Me.LblRackTypes.AutoSize = True
        Me.LblRackTypes.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRackTypes.Location = New System.Drawing.Point(283, 0)
        Me.LblRackTypes.Name = "LblRackTypes"
        Me.LblRackTypes.Size = New System.Drawing.Size(74, 28)
        Me.LblRackTypes.TabIndex = 20
        Me.LblRackTypes.Text = "RACK TYPES"
        Me.LblRackTypes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbRackTypes
        '
        Me.CmbRackTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRackTypes.DropDownWidth = 130
        Me.CmbRackTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbRackTypes.FormattingEnabled = True
        Me.CmbRackTypes.Location = New System.Drawing.Point(387, 3)
        Me.CmbRackTypes.Name = "CmbRackTypes"
        Me.CmbRackTypes.Size = New System.Drawing.Size(119, 21)
        Me.CmbRackTypes.TabIndex = 12
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(63, 124)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 30)
        Me.LblOwner.TabIndex = 22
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
        Me.TableLayoutPanel2.SetColumnSpan(Me.LblOwnerValue, 2)
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(139, 128)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(217, 21)
        Me.LblOwnerValue.TabIndex = 31
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblItemValue
        '
        Me.LblItemValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblItemValue.AutoSize = False
        Me.LblItemValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblItemValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.LblItemValue, 2)
        Me.LblItemValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblItemValue.Location = New System.Drawing.Point(139, 158)
        Me.LblItemValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblItemValue.Name = "LblItemValue"
        Me.LblItemValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblItemValue.Size = New System.Drawing.Size(217, 21)
        Me.LblItemValue.TabIndex = 33
        Me.LblItemValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkMultireference
        '
        Me.ChkMultireference.AutoSize = True
        Me.ChkMultireference.Location = New System.Drawing.Point(118, 3)
        Me.ChkMultireference.Name = "ChkMultireference"
        Me.ChkMultireference.Size = New System.Drawing.Size(14, 14)
        Me.ChkMultireference.TabIndex = 36
        Me.ChkMultireference.UseVisualStyleBackColor = True
        '
        'ChkTypeRackPosition
        '
        Me.ChkTypeRackPosition.AutoSize = True
        Me.ChkTypeRackPosition.Location = New System.Drawing.Point(118, 59)
        Me.ChkTypeRackPosition.Name = "ChkTypeRackPosition"
        Me.ChkTypeRackPosition.Size = New System.Drawing.Size(14, 14)
        Me.ChkTypeRackPosition.TabIndex = 39
        Me.ChkTypeRackPosition.UseVisualStyleBackColor = True
        '
        'ChkOwner
        '
        Me.ChkOwner.AutoSize = True
        Me.ChkOwner.Location = New System.Drawing.Point(118, 127)
        Me.ChkOwner.Name = "ChkOwner"
        Me.ChkOwner.Size = New System.Drawing.Size(14, 14)
        Me.ChkOwner.TabIndex = 41
        Me.ChkOwner.UseVisualStyleBackColor = True
        '
        'ChkItem
        '
        Me.ChkItem.AutoSize = True
        Me.ChkItem.Location = New System.Drawing.Point(118, 157)
        Me.ChkItem.Name = "ChkItem"
        Me.ChkItem.Size = New System.Drawing.Size(14, 14)
        Me.ChkItem.TabIndex = 42
        Me.ChkItem.UseVisualStyleBackColor = True
        '
        'ChkAreaPicking
        '
        Me.ChkAreaPicking.AutoSize = True
        Me.ChkAreaPicking.Location = New System.Drawing.Point(363, 93)
        Me.ChkAreaPicking.Name = "ChkAreaPicking"
        Me.ChkAreaPicking.Size = New System.Drawing.Size(15, 14)
        Me.ChkAreaPicking.TabIndex = 43
        Me.ChkAreaPicking.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel9, 2)
        Me.Panel9.Controls.Add(Me.BtnOwnersSupr)
        Me.Panel9.Controls.Add(Me.BtnOwners)
        Me.Panel9.Location = New System.Drawing.Point(362, 126)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(187, 26)
        Me.Panel9.TabIndex = 34
        '
        'BtnOwnersSupr
        '
        Me.BtnOwnersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOwnersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnersSupr.Location = New System.Drawing.Point(36, 2)
        Me.BtnOwnersSupr.Name = "BtnOwnersSupr"
        Me.BtnOwnersSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnOwnersSupr.TabIndex = 18
        Me.BtnOwnersSupr.Text = "-"
        Me.BtnOwnersSupr.UseVisualStyleBackColor = True
        Me.BtnOwnersSupr.Visible = False
        '
        'BtnOwners
        '
        Me.BtnOwners.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOwners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwners.Location = New System.Drawing.Point(3, 2)
        Me.BtnOwners.Name = "BtnOwners"
        Me.BtnOwners.Size = New System.Drawing.Size(30, 22)
        Me.BtnOwners.TabIndex = 17
        Me.BtnOwners.Text = "+"
        Me.BtnOwners.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel10, 2)
        Me.Panel10.Controls.Add(Me.BtnItemsSupr)
        Me.Panel10.Controls.Add(Me.BtnItems)
        Me.Panel10.Location = New System.Drawing.Point(362, 156)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(187, 26)
        Me.Panel10.TabIndex = 35
        '
        'BtnItemsSupr
        '
        Me.BtnItemsSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnItemsSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemsSupr.Location = New System.Drawing.Point(36, 2)
        Me.BtnItemsSupr.Name = "BtnItemsSupr"
        Me.BtnItemsSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnItemsSupr.TabIndex = 18
        Me.BtnItemsSupr.Text = "-"
        Me.BtnItemsSupr.UseVisualStyleBackColor = True
        Me.BtnItemsSupr.Visible = False
        '
        'BtnItems
        '
        Me.BtnItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItems.Location = New System.Drawing.Point(3, 2)
        Me.BtnItems.Name = "BtnItems"
        Me.BtnItems.Size = New System.Drawing.Size(30, 22)
        Me.BtnItems.TabIndex = 17
        Me.BtnItems.Text = "+"
        Me.BtnItems.UseVisualStyleBackColor = True
        Me.BtnItems.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.ChkAreaSupply)
        Me.Panel11.Controls.Add(Me.ChkAreaInput)
        Me.Panel11.Location = New System.Drawing.Point(362, 58)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(20, 28)
        Me.Panel11.TabIndex = 44
        '
        'ChkAreaSupply
        '
        Me.ChkAreaSupply.AutoSize = True
        Me.ChkAreaSupply.Location = New System.Drawing.Point(3, 12)
        Me.ChkAreaSupply.Name = "ChkAreaSupply"
        Me.ChkAreaSupply.Size = New System.Drawing.Size(15, 14)
        Me.ChkAreaSupply.TabIndex = 1
        Me.ChkAreaSupply.UseVisualStyleBackColor = True
        Me.ChkAreaSupply.Visible = False
        '
        'ChkAreaInput
        '
        Me.ChkAreaInput.AutoSize = True
        Me.ChkAreaInput.Location = New System.Drawing.Point(1, 4)
        Me.ChkAreaInput.Name = "ChkAreaInput"
        Me.ChkAreaInput.Size = New System.Drawing.Size(15, 14)
        Me.ChkAreaInput.TabIndex = 0
        Me.ChkAreaInput.UseVisualStyleBackColor = True
        Me.ChkAreaInput.Visible = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.BtnPickingArea)
        Me.Panel12.Controls.Add(Me.Label1)
        Me.Panel12.Controls.Add(Me.CmbAreaPicking)
        Me.Panel12.Location = New System.Drawing.Point(387, 93)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(162, 22)
        Me.Panel12.TabIndex = 45
        '
        'BtnPickingArea
        '
        Me.BtnPickingArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPickingArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPickingArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPickingArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPickingArea.Location = New System.Drawing.Point(128, 0)
        Me.BtnPickingArea.Name = "BtnPickingArea"
        Me.BtnPickingArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnPickingArea.Size = New System.Drawing.Size(30, 22)
        Me.BtnPickingArea.TabIndex = 41
        Me.BtnPickingArea.Text = "*"
        Me.BtnPickingArea.UseVisualStyleBackColor = True
        Me.BtnPickingArea.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(119, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "|"
        '
        'CmbAreaPicking
        '
        Me.CmbAreaPicking.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaPicking.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaPicking.DropDownWidth = 150
        Me.CmbAreaPicking.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaPicking.FormattingEnabled = True
        Me.CmbAreaPicking.Location = New System.Drawing.Point(0, 0)
        Me.CmbAreaPicking.Name = "CmbAreaPicking"
        Me.CmbAreaPicking.Size = New System.Drawing.Size(119, 21)
        Me.CmbAreaPicking.TabIndex = 16
        Me.CmbAreaPicking.Visible = False
        '
        'GrpRackPositionsSelect
        '
        Me.GrpRackPositionsSelect.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpRackPositionsSelect.Location = New System.Drawing.Point(11, 6)
        Me.GrpRackPositionsSelect.Name = "GrpRackPositionsSelect"
        Me.GrpRackPositionsSelect.Size = New System.Drawing.Size(845, 85)
        Me.GrpRackPositionsSelect.TabIndex = 5
        Me.GrpRackPositionsSelect.TabStop = False
        Me.GrpRackPositionsSelect.Text = "Rack Positions Selects"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepthsValue, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeightsValue, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumsValue, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRackPositionsSelect, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumns, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeights, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepths, 7, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(824, 64)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblDepthsValue
        '
        Me.LblDepthsValue.AutoSize = False
        Me.LblDepthsValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepthsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepthsValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepthsValue.Location = New System.Drawing.Point(729, 4)
        Me.LblDepthsValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDepthsValue.Name = "LblDepthsValue"
        Me.LblDepthsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDepthsValue.Size = New System.Drawing.Size(52, 21)
        Me.LblDepthsValue.TabIndex = 29
        Me.LblDepthsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDepthsValue.Visible = False
        '
        'LblHeightsValue
        '
        Me.LblHeightsValue.AutoSize = False
        Me.LblHeightsValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblHeightsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHeightsValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeightsValue.Location = New System.Drawing.Point(579, 4)
        Me.LblHeightsValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblHeightsValue.Name = "LblHeightsValue"
        Me.LblHeightsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHeightsValue.Size = New System.Drawing.Size(52, 21)
        Me.LblHeightsValue.TabIndex = 28
        Me.LblHeightsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblHeightsValue.Visible = False
        '
        'LblColumsValue
        '
        Me.LblColumsValue.AutoSize = False
        Me.LblColumsValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblColumsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblColumsValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColumsValue.Location = New System.Drawing.Point(429, 4)
        Me.LblColumsValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblColumsValue.Name = "LblColumsValue"
        Me.LblColumsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblColumsValue.Size = New System.Drawing.Size(52, 21)
        Me.LblColumsValue.TabIndex = 27
        Me.LblColumsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblColumsValue.Visible = False
        '
        'LblRackPositionsSelect
        '
        Me.LblRackPositionsSelect.AutoSize = True
        Me.LblRackPositionsSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRackPositionsSelect.Location = New System.Drawing.Point(30, 0)
        Me.LblRackPositionsSelect.Name = "LblRackPositionsSelect"
        Me.LblRackPositionsSelect.Size = New System.Drawing.Size(97, 30)
        Me.LblRackPositionsSelect.TabIndex = 0
        Me.LblRackPositionsSelect.Text = "RACK POSITIONS SELECT"
        Me.LblRackPositionsSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblColumns
        '
        Me.LblColumns.AutoSize = True
        Me.LblColumns.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumns.Location = New System.Drawing.Point(369, 0)
        Me.LblColumns.Name = "LblColumns"
        Me.LblColumns.Size = New System.Drawing.Size(53, 30)
        Me.LblColumns.TabIndex = 1
        Me.LblColumns.Text = "COLUMN"
        Me.LblColumns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblColumns.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnDetail)
        Me.Panel8.Controls.Add(Me.LblRackPositionsSelectValue)
        Me.Panel8.Controls.Add(Me.PnlLine)
        Me.Panel8.Location = New System.Drawing.Point(132, 2)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(139, 26)
        Me.Panel8.TabIndex = 2
        '
        'BtnDetail
        '
        Me.BtnDetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetail.Location = New System.Drawing.Point(106, 1)
        Me.BtnDetail.Name = "BtnDetail"
        Me.BtnDetail.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnDetail.Size = New System.Drawing.Size(30, 24)
        Me.BtnDetail.TabIndex = 37
        Me.BtnDetail.Text = "*"
        Me.BtnDetail.UseVisualStyleBackColor = True
        '
        'LblRackPositionsSelectValue
        '
        Me.LblRackPositionsSelectValue.AutoSize = False
        Me.LblRackPositionsSelectValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblRackPositionsSelectValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRackPositionsSelectValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRackPositionsSelectValue.Location = New System.Drawing.Point(3, 2)
        Me.LblRackPositionsSelectValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LblRackPositionsSelectValue.Name = "LblRackPositionsSelectValue"
        Me.LblRackPositionsSelectValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRackPositionsSelectValue.Size = New System.Drawing.Size(60, 21)
        Me.LblRackPositionsSelectValue.TabIndex = 35
        Me.LblRackPositionsSelectValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlLine
        '
        Me.PnlLine.BackColor = System.Drawing.Color.DarkGray
        Me.PnlLine.Location = New System.Drawing.Point(3, 22)
        Me.PnlLine.Name = "PnlLine"
        Me.PnlLine.Size = New System.Drawing.Size(130, 1)
        Me.PnlLine.TabIndex = 38
        '
        'LblHeights
        '
        Me.LblHeights.AutoSize = True
        Me.LblHeights.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeights.Location = New System.Drawing.Point(524, 0)
        Me.LblHeights.Name = "LblHeights"
        Me.LblHeights.Size = New System.Drawing.Size(48, 30)
        Me.LblHeights.TabIndex = 3
        Me.LblHeights.Text = "HEIGHT"
        Me.LblHeights.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblHeights.Visible = False
        '
        'LblDepths
        '
        Me.LblDepths.AutoSize = True
        Me.LblDepths.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepths.Location = New System.Drawing.Point(678, 0)
        Me.LblDepths.Name = "LblDepths"
        Me.LblDepths.Size = New System.Drawing.Size(44, 30)
        Me.LblDepths.TabIndex = 4
        Me.LblDepths.Text = "DEPTH"
        Me.LblDepths.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblDepths.Visible = False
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
        Me.Panel3.Location = New System.Drawing.Point(0, 383)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 24)
        Me.Panel3.TabIndex = 20
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(864, 38)
        Me.PnlHeader.TabIndex = 21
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
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(564, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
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
        'EditTlyRackPositionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "EditTlyRackPositionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EditTlyRackPositionsForm"
        Me.GrpDimensions.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpAllowedLpns.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GrpCharacteristics.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PnlPIA.ResumeLayout(False)
        Me.PnlPIA.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GrpRackPositionsSelect.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
