Partial Class CreateTlyRackPositionsForm_Mod
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateTlyRackPositionsForm_Mod))
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.CmbSection = New System.Windows.Forms.ComboBox()
        Me.CmbLane = New System.Windows.Forms.ComboBox()
        Me.LblColumnBegin = New System.Windows.Forms.Label()
        Me.LblHeightBegin = New System.Windows.Forms.Label()
        Me.TxtColumnBegin = New System.Windows.Forms.TextBox()
        Me.LblColumnEnd = New System.Windows.Forms.Label()
        Me.LblLane = New System.Windows.Forms.Label()
        Me.TxtColumnEnd = New System.Windows.Forms.TextBox()
        Me.CmbPairOdd = New System.Windows.Forms.ComboBox()
        Me.LblPairOdd = New System.Windows.Forms.Label()
        Me.TxtHeightBegin = New System.Windows.Forms.TextBox()
        Me.LblHeightEnd = New System.Windows.Forms.Label()
        Me.TxtHeightEnd = New System.Windows.Forms.TextBox()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.TxtRange = New System.Windows.Forms.TextBox()
        Me.TxtDepthBegin = New System.Windows.Forms.TextBox()
        Me.TxtDepthEnd = New System.Windows.Forms.TextBox()
        Me.LbDepthBegin = New System.Windows.Forms.Label()
        Me.LblDepthEnd = New System.Windows.Forms.Label()
        Me.GrpAbstract = New System.Windows.Forms.GroupBox()
        Me.PnlResult = New System.Windows.Forms.Panel()
        Me.LblTotalRackPositionsValue = New System.Windows.Forms.Label()
        Me.LblTotalRackPositions = New System.Windows.Forms.Label()
        Me.LblTotalDepthValue = New System.Windows.Forms.Label()
        Me.LblTotalHeightValue = New System.Windows.Forms.Label()
        Me.LblTotalColumnValue = New System.Windows.Forms.Label()
        Me.LblTotalColumn = New System.Windows.Forms.Label()
        Me.LblTotalHeight = New System.Windows.Forms.Label()
        Me.LblTotalDepth = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpAllowedLpns = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAllowedLpns = New System.Windows.Forms.Label()
        Me.TxtAllowedLpns = New System.Windows.Forms.TextBox()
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
        Me.CmbUoms = New System.Windows.Forms.ComboBox()
        Me.LblUomHeight = New System.Windows.Forms.Label()
        Me.LblUomWidth = New System.Windows.Forms.Label()
        Me.LblUomDepth = New System.Windows.Forms.Label()
        Me.LblTotalDimensionsValue = New System.Windows.Forms.Label()
        Me.GrpCharacteristics = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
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
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnOwnersSupr = New System.Windows.Forms.Button()
        Me.BtnOwners = New System.Windows.Forms.Button()
        Me.LblItemValue = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.BtnItemsSupr = New System.Windows.Forms.Button()
        Me.BtnItems = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.BtnPickingArea = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbAreaPicking = New System.Windows.Forms.ComboBox()
        Me.LblPIA = New System.Windows.Forms.Label()
        Me.PnlPIA = New System.Windows.Forms.Panel()
        Me.RbtPiaN = New System.Windows.Forms.RadioButton()
        Me.RbtPiaYes = New System.Windows.Forms.RadioButton()
        Me.GrpQuantity = New System.Windows.Forms.GroupBox()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpAbstract.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpAllowedLpns.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GrpDimensions.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GrpCharacteristics.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.PnlPIA.SuspendLayout()
        Me.GrpQuantity.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(864, 38)
        Me.PnlHeader.TabIndex = 18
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
        Me.BtnSave.Image = CType(ComponentResourceManager.GetObject("BtnSave.Image"), System.Drawing.Image)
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
        Me.BtnClose.Image = CType(ComponentResourceManager.GetObject("BtnClose.Image"), System.Drawing.Image)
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 458)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 24)
        Me.Panel3.TabIndex = 17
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblSection, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbSection, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLane, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumnBegin, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeightBegin, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtColumnBegin, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumnEnd, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLane, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtColumnEnd, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPairOdd, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPairOdd, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtHeightBegin, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeightEnd, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtHeightEnd, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRange, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtRange, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDepthBegin, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDepthEnd, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LbDepthBegin, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepthEnd, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpAbstract, 6, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(829, 145)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblSection
        '
        Me.LblSection.AutoSize = True
        Me.LblSection.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSection.Location = New System.Drawing.Point(57, 0)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(54, 28)
        Me.LblSection.TabIndex = 8
        Me.LblSection.Text = "SECTION"
        Me.LblSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSection
        '
        Me.CmbSection.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbSection, 3)
        Me.CmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbSection.FormattingEnabled = True
        Me.CmbSection.Location = New System.Drawing.Point(117, 3)
        Me.CmbSection.Name = "CmbSection"
        Me.CmbSection.Size = New System.Drawing.Size(238, 21)
        Me.CmbSection.TabIndex = 1
        '
        'CmbLane
        '
        Me.CmbLane.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbLane, 3)
        Me.CmbLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLane.Enabled = False
        Me.CmbLane.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbLane.FormattingEnabled = True
        Me.CmbLane.Location = New System.Drawing.Point(481, 3)
        Me.CmbLane.Name = "CmbLane"
        Me.CmbLane.Size = New System.Drawing.Size(250, 21)
        Me.CmbLane.TabIndex = 2
        '
        'LblColumnBegin
        '
        Me.LblColumnBegin.AutoSize = True
        Me.LblColumnBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumnBegin.Location = New System.Drawing.Point(22, 28)
        Me.LblColumnBegin.Name = "LblColumnBegin"
        Me.LblColumnBegin.Size = New System.Drawing.Size(89, 28)
        Me.LblColumnBegin.TabIndex = 0
        Me.LblColumnBegin.Text = "COLUMN BEGIN"
        Me.LblColumnBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHeightBegin
        '
        Me.LblHeightBegin.AutoSize = True
        Me.LblHeightBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeightBegin.Location = New System.Drawing.Point(27, 56)
        Me.LblHeightBegin.Name = "LblHeightBegin"
        Me.LblHeightBegin.Size = New System.Drawing.Size(84, 28)
        Me.LblHeightBegin.TabIndex = 2
        Me.LblHeightBegin.Text = "HEIGHT BEGIN"
        Me.LblHeightBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtColumnBegin
        '
        Me.TxtColumnBegin.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtColumnBegin.Location = New System.Drawing.Point(117, 31)
        Me.TxtColumnBegin.Name = "TxtColumnBegin"
        Me.TxtColumnBegin.Size = New System.Drawing.Size(50, 20)
        Me.TxtColumnBegin.TabIndex = 3
        '
        'LblColumnEnd
        '
        Me.LblColumnEnd.AutoSize = True
        Me.LblColumnEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumnEnd.Location = New System.Drawing.Point(222, 28)
        Me.LblColumnEnd.Name = "LblColumnEnd"
        Me.LblColumnEnd.Size = New System.Drawing.Size(79, 28)
        Me.LblColumnEnd.TabIndex = 13
        Me.LblColumnEnd.Text = "COLUMN END"
        Me.LblColumnEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLane
        '
        Me.LblLane.AutoSize = True
        Me.LblLane.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLane.Location = New System.Drawing.Point(440, 0)
        Me.LblLane.Name = "LblLane"
        Me.LblLane.Size = New System.Drawing.Size(35, 28)
        Me.LblLane.TabIndex = 11
        Me.LblLane.Text = "LANE"
        Me.LblLane.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtColumnEnd
        '
        Me.TxtColumnEnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtColumnEnd.Location = New System.Drawing.Point(307, 31)
        Me.TxtColumnEnd.Name = "TxtColumnEnd"
        Me.TxtColumnEnd.Size = New System.Drawing.Size(50, 20)
        Me.TxtColumnEnd.TabIndex = 4
        '
        'CmbPairOdd
        '
        Me.CmbPairOdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPairOdd.DropDownWidth = 50
        Me.CmbPairOdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPairOdd.FormattingEnabled = True
        Me.CmbPairOdd.Location = New System.Drawing.Point(481, 31)
        Me.CmbPairOdd.Name = "CmbPairOdd"
        Me.CmbPairOdd.Size = New System.Drawing.Size(50, 21)
        Me.CmbPairOdd.TabIndex = 5
        '
        'LblPairOdd
        '
        Me.LblPairOdd.AutoSize = True
        Me.LblPairOdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPairOdd.Location = New System.Drawing.Point(414, 28)
        Me.LblPairOdd.Name = "LblPairOdd"
        Me.LblPairOdd.Size = New System.Drawing.Size(61, 28)
        Me.LblPairOdd.TabIndex = 16
        Me.LblPairOdd.Text = "PAIR/ODD"
        Me.LblPairOdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtHeightBegin
        '
        Me.TxtHeightBegin.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtHeightBegin.Location = New System.Drawing.Point(117, 59)
        Me.TxtHeightBegin.Name = "TxtHeightBegin"
        Me.TxtHeightBegin.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeightBegin.TabIndex = 6
        '
        'LblHeightEnd
        '
        Me.LblHeightEnd.AutoSize = True
        Me.LblHeightEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeightEnd.Location = New System.Drawing.Point(227, 56)
        Me.LblHeightEnd.Name = "LblHeightEnd"
        Me.LblHeightEnd.Size = New System.Drawing.Size(74, 28)
        Me.LblHeightEnd.TabIndex = 18
        Me.LblHeightEnd.Text = "HEIGHT END"
        Me.LblHeightEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtHeightEnd
        '
        Me.TxtHeightEnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtHeightEnd.Location = New System.Drawing.Point(307, 59)
        Me.TxtHeightEnd.Name = "TxtHeightEnd"
        Me.TxtHeightEnd.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeightEnd.TabIndex = 7
        '
        'LblRange
        '
        Me.LblRange.AutoSize = True
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRange.Location = New System.Drawing.Point(430, 56)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(45, 28)
        Me.LblRange.TabIndex = 20
        Me.LblRange.Text = "RANGE"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtRange
        '
        Me.TxtRange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtRange.Location = New System.Drawing.Point(481, 59)
        Me.TxtRange.Name = "TxtRange"
        Me.TxtRange.Size = New System.Drawing.Size(50, 20)
        Me.TxtRange.TabIndex = 8
        '
        'TxtDepthBegin
        '
        Me.TxtDepthBegin.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtDepthBegin.Location = New System.Drawing.Point(117, 87)
        Me.TxtDepthBegin.Name = "TxtDepthBegin"
        Me.TxtDepthBegin.Size = New System.Drawing.Size(50, 20)
        Me.TxtDepthBegin.TabIndex = 9
        '
        'TxtDepthEnd
        '
        Me.TxtDepthEnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtDepthEnd.Location = New System.Drawing.Point(307, 87)
        Me.TxtDepthEnd.Name = "TxtDepthEnd"
        Me.TxtDepthEnd.Size = New System.Drawing.Size(50, 20)
        Me.TxtDepthEnd.TabIndex = 10
        '
        'LbDepthBegin
        '
        Me.LbDepthBegin.AutoSize = True
        Me.LbDepthBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LbDepthBegin.Location = New System.Drawing.Point(31, 84)
        Me.LbDepthBegin.Name = "LbDepthBegin"
        Me.LbDepthBegin.Size = New System.Drawing.Size(80, 28)
        Me.LbDepthBegin.TabIndex = 7
        Me.LbDepthBegin.Text = "DEPTH BEGIN"
        Me.LbDepthBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepthEnd
        '
        Me.LblDepthEnd.AutoSize = True
        Me.LblDepthEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepthEnd.Location = New System.Drawing.Point(231, 84)
        Me.LblDepthEnd.Name = "LblDepthEnd"
        Me.LblDepthEnd.Size = New System.Drawing.Size(70, 28)
        Me.LblDepthEnd.TabIndex = 27
        Me.LblDepthEnd.Text = "DEPTH END"
        Me.LblDepthEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpAbstract
        '
        Me.GrpAbstract.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrpAbstract, 3)
        Me.GrpAbstract.Controls.Add(Me.PnlResult)
        Me.GrpAbstract.Controls.Add(Me.LblTotalRackPositionsValue)
        Me.GrpAbstract.Controls.Add(Me.LblTotalRackPositions)
        Me.GrpAbstract.Controls.Add(Me.LblTotalDepthValue)
        Me.GrpAbstract.Controls.Add(Me.LblTotalHeightValue)
        Me.GrpAbstract.Controls.Add(Me.LblTotalColumnValue)
        Me.GrpAbstract.Controls.Add(Me.LblTotalColumn)
        Me.GrpAbstract.Controls.Add(Me.LblTotalHeight)
        Me.GrpAbstract.Controls.Add(Me.LblTotalDepth)
        Me.GrpAbstract.Location = New System.Drawing.Point(551, 28)
        Me.GrpAbstract.Margin = New System.Windows.Forms.Padding(0)
        Me.GrpAbstract.Name = "GrpAbstract"
        Me.GrpAbstract.Padding = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.SetRowSpan(Me.GrpAbstract, 4)
        Me.GrpAbstract.Size = New System.Drawing.Size(230, 105)
        Me.GrpAbstract.TabIndex = 28
        Me.GrpAbstract.TabStop = False
        '
        'PnlResult
        '
        Me.PnlResult.BackColor = System.Drawing.Color.Silver
        Me.PnlResult.Location = New System.Drawing.Point(12, 78)
        Me.PnlResult.Name = "PnlResult"
        Me.PnlResult.Size = New System.Drawing.Size(210, 1)
        Me.PnlResult.TabIndex = 32
        '
        'LblTotalRackPositionsValue
        '
        Me.LblTotalRackPositionsValue.AutoSize = False
        Me.LblTotalRackPositionsValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalRackPositionsValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalRackPositionsValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalRackPositionsValue.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTotalRackPositionsValue.Location = New System.Drawing.Point(142, 80)
        Me.LblTotalRackPositionsValue.Margin = New System.Windows.Forms.Padding(4, 4, 13, 4)
        Me.LblTotalRackPositionsValue.Name = "LblTotalRackPositionsValue"
        Me.LblTotalRackPositionsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalRackPositionsValue.Size = New System.Drawing.Size(75, 21)
        Me.LblTotalRackPositionsValue.TabIndex = 31
        Me.LblTotalRackPositionsValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalRackPositions
        '
        Me.LblTotalRackPositions.AutoSize = True
        Me.LblTotalRackPositions.Location = New System.Drawing.Point(16, 83)
        Me.LblTotalRackPositions.Name = "LblTotalRackPositions"
        Me.LblTotalRackPositions.Size = New System.Drawing.Size(99, 13)
        Me.LblTotalRackPositions.TabIndex = 30
        Me.LblTotalRackPositions.Text = "TOTAL RACK POS"
        Me.LblTotalRackPositions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalDepthValue
        '
        Me.LblTotalDepthValue.AutoSize = False
        Me.LblTotalDepthValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalDepthValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalDepthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalDepthValue.Location = New System.Drawing.Point(142, 55)
        Me.LblTotalDepthValue.Margin = New System.Windows.Forms.Padding(4, 4, 13, 4)
        Me.LblTotalDepthValue.Name = "LblTotalDepthValue"
        Me.LblTotalDepthValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalDepthValue.Size = New System.Drawing.Size(75, 21)
        Me.LblTotalDepthValue.TabIndex = 29
        Me.LblTotalDepthValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalHeightValue
        '
        Me.LblTotalHeightValue.AutoSize = False
        Me.LblTotalHeightValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalHeightValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalHeightValue.Location = New System.Drawing.Point(142, 33)
        Me.LblTotalHeightValue.Margin = New System.Windows.Forms.Padding(4, 4, 13, 4)
        Me.LblTotalHeightValue.Name = "LblTotalHeightValue"
        Me.LblTotalHeightValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalHeightValue.Size = New System.Drawing.Size(75, 21)
        Me.LblTotalHeightValue.TabIndex = 24
        Me.LblTotalHeightValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalColumnValue
        '
        Me.LblTotalColumnValue.AutoSize = False
        Me.LblTotalColumnValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTotalColumnValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalColumnValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalColumnValue.Location = New System.Drawing.Point(142, 11)
        Me.LblTotalColumnValue.Margin = New System.Windows.Forms.Padding(4, 4, 13, 4)
        Me.LblTotalColumnValue.Name = "LblTotalColumnValue"
        Me.LblTotalColumnValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalColumnValue.Size = New System.Drawing.Size(75, 21)
        Me.LblTotalColumnValue.TabIndex = 14
        Me.LblTotalColumnValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalColumn
        '
        Me.LblTotalColumn.AutoSize = True
        Me.LblTotalColumn.Location = New System.Drawing.Point(16, 14)
        Me.LblTotalColumn.Name = "LblTotalColumn"
        Me.LblTotalColumn.Size = New System.Drawing.Size(91, 13)
        Me.LblTotalColumn.TabIndex = 23
        Me.LblTotalColumn.Text = "TOTAL COLUMN"
        Me.LblTotalColumn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalHeight
        '
        Me.LblTotalHeight.AutoSize = True
        Me.LblTotalHeight.Location = New System.Drawing.Point(16, 36)
        Me.LblTotalHeight.Name = "LblTotalHeight"
        Me.LblTotalHeight.Size = New System.Drawing.Size(86, 13)
        Me.LblTotalHeight.TabIndex = 22
        Me.LblTotalHeight.Text = "TOTAL HEIGHT"
        Me.LblTotalHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalDepth
        '
        Me.LblTotalDepth.AutoSize = True
        Me.LblTotalDepth.Location = New System.Drawing.Point(16, 58)
        Me.LblTotalDepth.Name = "LblTotalDepth"
        Me.LblTotalDepth.Size = New System.Drawing.Size(82, 13)
        Me.LblTotalDepth.TabIndex = 28
        Me.LblTotalDepth.Text = "TOTAL DEPTH"
        Me.LblTotalDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpAllowedLpns)
        Me.PnlBody.Controls.Add(Me.GrpDimensions)
        Me.PnlBody.Controls.Add(Me.GrpCharacteristics)
        Me.PnlBody.Controls.Add(Me.GrpQuantity)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(864, 482)
        Me.PnlBody.TabIndex = 19
        '
        'GrpAllowedLpns
        '
        Me.GrpAllowedLpns.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpAllowedLpns.Location = New System.Drawing.Point(556, 221)
        Me.GrpAllowedLpns.Name = "GrpAllowedLpns"
        Me.GrpAllowedLpns.Size = New System.Drawing.Size(297, 61)
        Me.GrpAllowedLpns.TabIndex = 5
        Me.GrpAllowedLpns.TabStop = False
        Me.GrpAllowedLpns.Text = "Lpns"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LblAllowedLpns, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtAllowedLpns, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(285, 28)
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
        Me.TxtAllowedLpns.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtAllowedLpns.Location = New System.Drawing.Point(112, 3)
        Me.TxtAllowedLpns.Name = "TxtAllowedLpns"
        Me.TxtAllowedLpns.Size = New System.Drawing.Size(44, 20)
        Me.TxtAllowedLpns.TabIndex = 21
        '
        'GrpDimensions
        '
        Me.GrpDimensions.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDimensions.Location = New System.Drawing.Point(556, 283)
        Me.GrpDimensions.Name = "GrpDimensions"
        Me.GrpDimensions.Size = New System.Drawing.Size(297, 169)
        Me.GrpDimensions.TabIndex = 3
        Me.GrpDimensions.TabStop = False
        Me.GrpDimensions.Text = "Dimensions"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel7, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblTotalDimensions, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDepth, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblHeight, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblWigth, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtHeight, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtWidth, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDepth, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUoms, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbUoms, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomHeight, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomWidth, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUomDepth, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblTotalDimensionsValue, 1, 4)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 20)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(290, 143)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Lbl3)
        Me.Panel7.Controls.Add(Me.LblUomTotalDimensions)
        Me.Panel7.Location = New System.Drawing.Point(162, 114)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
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
        Me.TxtHeight.Location = New System.Drawing.Point(112, 31)
        Me.TxtHeight.Name = "TxtHeight"
        Me.TxtHeight.Size = New System.Drawing.Size(44, 20)
        Me.TxtHeight.TabIndex = 19
        '
        'TxtWidth
        '
        Me.TxtWidth.Location = New System.Drawing.Point(112, 59)
        Me.TxtWidth.Name = "TxtWidth"
        Me.TxtWidth.Size = New System.Drawing.Size(44, 20)
        Me.TxtWidth.TabIndex = 20
        '
        'TxtDepth
        '
        Me.TxtDepth.Location = New System.Drawing.Point(112, 87)
        Me.TxtDepth.Name = "TxtDepth"
        Me.TxtDepth.Size = New System.Drawing.Size(44, 20)
        Me.TxtDepth.TabIndex = 21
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
        'CmbUoms
        '
        Me.CmbUoms.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel3.SetColumnSpan(Me.CmbUoms, 2)
        Me.CmbUoms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUoms.DropDownWidth = 160
        Me.CmbUoms.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbUoms.FormattingEnabled = True
        Me.CmbUoms.Location = New System.Drawing.Point(112, 3)
        Me.CmbUoms.Name = "CmbUoms"
        Me.CmbUoms.Size = New System.Drawing.Size(160, 21)
        Me.CmbUoms.TabIndex = 18
        '
        'LblUomHeight
        '
        Me.LblUomHeight.AutoSize = True
        Me.LblUomHeight.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUomHeight.Location = New System.Drawing.Point(163, 28)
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
        Me.LblUomWidth.Location = New System.Drawing.Point(163, 56)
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
        Me.LblUomDepth.Location = New System.Drawing.Point(163, 84)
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
        Me.LblTotalDimensionsValue.Location = New System.Drawing.Point(113, 116)
        Me.LblTotalDimensionsValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTotalDimensionsValue.Name = "LblTotalDimensionsValue"
        Me.LblTotalDimensionsValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalDimensionsValue.Size = New System.Drawing.Size(43, 21)
        Me.LblTotalDimensionsValue.TabIndex = 26
        Me.LblTotalDimensionsValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCharacteristics
        '
        Me.GrpCharacteristics.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpCharacteristics.Location = New System.Drawing.Point(13, 221)
        Me.GrpCharacteristics.Name = "GrpCharacteristics"
        Me.GrpCharacteristics.Size = New System.Drawing.Size(537, 231)
        Me.GrpCharacteristics.TabIndex = 4
        Me.GrpCharacteristics.TabStop = False
        Me.GrpCharacteristics.Text = "Characteristics"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblItem, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblMultireference, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblState, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTypeRackPosition, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblAreaPicking, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbState, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbRackPositionTypes, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblRackTypes, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbRackTypes, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOwner, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblOwnerValue, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel8, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblItemValue, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel9, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel10, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPIA, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.PnlPIA, 1, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(525, 176)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblItem.Location = New System.Drawing.Point(79, 150)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(33, 30)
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
        Me.LblTypeRackPosition.Size = New System.Drawing.Size(67, 32)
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
        Me.Panel5.Location = New System.Drawing.Point(343, 59)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(179, 22)
        Me.Panel5.TabIndex = 13
        '
        'BtnSupplyArea
        '
        Me.BtnSupplyArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSupplyArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnSupplyArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSupplyArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSupplyArea.Location = New System.Drawing.Point(295, 0)
        Me.BtnSupplyArea.Name = "BtnSupplyArea"
        Me.BtnSupplyArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnSupplyArea.Size = New System.Drawing.Size(30, 22)
        Me.BtnSupplyArea.TabIndex = 48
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
        Me.BtnInputArea.Location = New System.Drawing.Point(265, 0)
        Me.BtnInputArea.Name = "BtnInputArea"
        Me.BtnInputArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnInputArea.Size = New System.Drawing.Size(30, 22)
        Me.BtnInputArea.TabIndex = 47
        Me.BtnInputArea.Text = "*"
        Me.BtnInputArea.UseVisualStyleBackColor = True
        Me.BtnInputArea.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(256, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(9, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "|"
        '
        'CmbAreaSupply
        '
        Me.CmbAreaSupply.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaSupply.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaSupply.DropDownWidth = 160
        Me.CmbAreaSupply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaSupply.FormattingEnabled = True
        Me.CmbAreaSupply.Location = New System.Drawing.Point(128, 0)
        Me.CmbAreaSupply.Name = "CmbAreaSupply"
        Me.CmbAreaSupply.Size = New System.Drawing.Size(128, 21)
        Me.CmbAreaSupply.TabIndex = 45
        Me.CmbAreaSupply.Visible = False
        '
        'CmbAreaInput
        '
        Me.CmbAreaInput.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbAreaInput.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaInput.DropDownWidth = 150
        Me.CmbAreaInput.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaInput.FormattingEnabled = True
        Me.CmbAreaInput.Location = New System.Drawing.Point(0, 0)
        Me.CmbAreaInput.Name = "CmbAreaInput"
        Me.CmbAreaInput.Size = New System.Drawing.Size(128, 21)
        Me.CmbAreaInput.TabIndex = 15
        Me.CmbAreaInput.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LblAreaInput)
        Me.Panel4.Controls.Add(Me.LblAreaSupply)
        Me.Panel4.Location = New System.Drawing.Point(233, 59)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(104, 26)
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
        Me.LblAreaInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.LblAreaSupply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAreaSupply.Visible = False
        '
        'LblAreaPicking
        '
        Me.LblAreaPicking.AutoSize = True
        Me.LblAreaPicking.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAreaPicking.Location = New System.Drawing.Point(317, 88)
        Me.LblAreaPicking.Name = "LblAreaPicking"
        Me.LblAreaPicking.Size = New System.Drawing.Size(20, 32)
        Me.LblAreaPicking.TabIndex = 14
        Me.LblAreaPicking.Text = "A2"
        Me.LblAreaPicking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAreaPicking.Visible = False
        '
        'CmbState
        '
        Me.CmbState.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.DropDownWidth = 200
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(118, 31)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(109, 21)
        Me.CmbState.TabIndex = 13
        '
        'CmbRackPositionTypes
        '
        Me.CmbRackPositionTypes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbRackPositionTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRackPositionTypes.DropDownWidth = 140
        Me.CmbRackPositionTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbRackPositionTypes.FormattingEnabled = True
        Me.CmbRackPositionTypes.Location = New System.Drawing.Point(118, 59)
        Me.CmbRackPositionTypes.Name = "CmbRackPositionTypes"
        Me.CmbRackPositionTypes.Size = New System.Drawing.Size(109, 21)
        Me.CmbRackPositionTypes.TabIndex = 14
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Panel6.Controls.Add(Me.RbtNo)
        Me.Panel6.Controls.Add(Me.RbtYes)
        Me.Panel6.Location = New System.Drawing.Point(118, 3)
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
        Me.LblRackTypes.Location = New System.Drawing.Point(263, 0)
        Me.LblRackTypes.Name = "LblRackTypes"
        Me.LblRackTypes.Size = New System.Drawing.Size(74, 28)
        Me.LblRackTypes.TabIndex = 20
        Me.LblRackTypes.Text = "RACK TYPES"
        Me.LblRackTypes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbRackTypes
        '
        Me.CmbRackTypes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbRackTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRackTypes.DropDownWidth = 130
        Me.CmbRackTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbRackTypes.FormattingEnabled = True
        Me.CmbRackTypes.Location = New System.Drawing.Point(343, 3)
        Me.CmbRackTypes.Name = "CmbRackTypes"
        Me.CmbRackTypes.Size = New System.Drawing.Size(128, 21)
        Me.CmbRackTypes.TabIndex = 12
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(63, 120)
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
        Me.LblOwnerValue.Location = New System.Drawing.Point(119, 124)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(217, 21)
        Me.LblOwnerValue.TabIndex = 31
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnOwnersSupr)
        Me.Panel8.Controls.Add(Me.BtnOwners)
        Me.Panel8.Location = New System.Drawing.Point(342, 122)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(137, 26)
        Me.Panel8.TabIndex = 34
        '
        'BtnOwnersSupr
        '
        Me.BtnOwnersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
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
        Me.BtnOwners.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnOwners.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOwners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwners.Location = New System.Drawing.Point(3, 2)
        Me.BtnOwners.Name = "BtnOwners"
        Me.BtnOwners.Size = New System.Drawing.Size(30, 22)
        Me.BtnOwners.TabIndex = 17
        Me.BtnOwners.Text = "+"
        Me.BtnOwners.UseVisualStyleBackColor = True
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
        Me.LblItemValue.Location = New System.Drawing.Point(119, 154)
        Me.LblItemValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblItemValue.Name = "LblItemValue"
        Me.LblItemValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblItemValue.Size = New System.Drawing.Size(217, 21)
        Me.LblItemValue.TabIndex = 33
        Me.LblItemValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.BtnItemsSupr)
        Me.Panel9.Controls.Add(Me.BtnItems)
        Me.Panel9.Location = New System.Drawing.Point(342, 152)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(137, 26)
        Me.Panel9.TabIndex = 35
        '
        'BtnItemsSupr
        '
        Me.BtnItemsSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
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
        Me.BtnItems.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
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
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.BtnPickingArea)
        Me.Panel10.Controls.Add(Me.Label1)
        Me.Panel10.Controls.Add(Me.CmbAreaPicking)
        Me.Panel10.Location = New System.Drawing.Point(343, 91)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(179, 22)
        Me.Panel10.TabIndex = 36
        '
        'BtnPickingArea
        '
        Me.BtnPickingArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPickingArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPickingArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPickingArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPickingArea.Location = New System.Drawing.Point(137, 0)
        Me.BtnPickingArea.Name = "BtnPickingArea"
        Me.BtnPickingArea.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnPickingArea.Size = New System.Drawing.Size(30, 22)
        Me.BtnPickingArea.TabIndex = 39
        Me.BtnPickingArea.Text = "*"
        Me.BtnPickingArea.UseVisualStyleBackColor = True
        Me.BtnPickingArea.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(128, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "|"
        '
        'CmbAreaPicking
        '
        Me.CmbAreaPicking.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbAreaPicking.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmbAreaPicking.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreaPicking.DropDownWidth = 150
        Me.CmbAreaPicking.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbAreaPicking.FormattingEnabled = True
        Me.CmbAreaPicking.Location = New System.Drawing.Point(0, 0)
        Me.CmbAreaPicking.Name = "CmbAreaPicking"
        Me.CmbAreaPicking.Size = New System.Drawing.Size(128, 21)
        Me.CmbAreaPicking.TabIndex = 16
        Me.CmbAreaPicking.Visible = False
        '
        'LblPIA
        '
        Me.LblPIA.AutoSize = True
        Me.LblPIA.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPIA.Location = New System.Drawing.Point(88, 88)
        Me.LblPIA.Name = "LblPIA"
        Me.LblPIA.Size = New System.Drawing.Size(24, 32)
        Me.LblPIA.TabIndex = 37
        Me.LblPIA.Text = "PIA"
        Me.LblPIA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlPIA
        '
        Me.PnlPIA.Controls.Add(Me.RbtPiaN)
        Me.PnlPIA.Controls.Add(Me.RbtPiaYes)
        Me.PnlPIA.Location = New System.Drawing.Point(118, 91)
        Me.PnlPIA.Name = "PnlPIA"
        Me.PnlPIA.Size = New System.Drawing.Size(109, 26)
        Me.PnlPIA.TabIndex = 38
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
        'GrpQuantity
        '
        Me.GrpQuantity.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpQuantity.Location = New System.Drawing.Point(13, 45)
        Me.GrpQuantity.Name = "GrpQuantity"
        Me.GrpQuantity.Size = New System.Drawing.Size(840, 170)
        Me.GrpQuantity.TabIndex = 2
        Me.GrpQuantity.TabStop = False
        Me.GrpQuantity.Text = "Quantity"
        '
        'CreateTlyRackPositionsForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "CreateTlyRackPositionsForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTlyRackPositionsForm"
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpAbstract.ResumeLayout(False)
        Me.GrpAbstract.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpAllowedLpns.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GrpDimensions.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GrpCharacteristics.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.PnlPIA.ResumeLayout(False)
        Me.PnlPIA.PerformLayout()
        Me.GrpQuantity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
