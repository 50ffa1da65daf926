<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SelectPositionForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectPositionForm))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlContainerNavigator = New System.Windows.Forms.Panel()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpDescription = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.CmbSection = New System.Windows.Forms.ComboBox()
        Me.LblLane = New System.Windows.Forms.Label()
        Me.CmbLane = New System.Windows.Forms.ComboBox()
        Me.LblTypeRackPosition = New System.Windows.Forms.Label()
        Me.CmbRackPositionTypes = New System.Windows.Forms.ComboBox()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.GrpCharateristics = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblColumn = New System.Windows.Forms.Label()
        Me.LblPairOdd = New System.Windows.Forms.Label()
        Me.TxtColumn = New System.Windows.Forms.TextBox()
        Me.LblHeight = New System.Windows.Forms.Label()
        Me.LblDepth = New System.Windows.Forms.Label()
        Me.CmbPairOdd = New System.Windows.Forms.ComboBox()
        Me.TxtHeigth = New System.Windows.Forms.TextBox()
        Me.TxtDepth = New System.Windows.Forms.TextBox()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetail.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PnlContainerNavigator.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpDescription.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GrpCharateristics.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 44)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(481, 181)
        Me.DataGridView1.TabIndex = 13
        '
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetail.Controls.Add(Me.DataGridView1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip1)
        Me.PanelDetail.Controls.Add(Me.PnlContainerNavigator)
        Me.PanelDetail.Controls.Add(Me.Panel4)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 248)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(489, 279)
        Me.PanelDetail.TabIndex = 33
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(4, 225)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(481, 22)
        Me.StatusStrip1.TabIndex = 32
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PnlContainerNavigator
        '
        Me.PnlContainerNavigator.BackColor = System.Drawing.Color.Transparent
        Me.PnlContainerNavigator.Controls.Add(Me.PnlNavigator)
        Me.PnlContainerNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlContainerNavigator.Location = New System.Drawing.Point(4, 4)
        Me.PnlContainerNavigator.Name = "PnlContainerNavigator"
        Me.PnlContainerNavigator.Size = New System.Drawing.Size(481, 40)
        Me.PnlContainerNavigator.TabIndex = 31
        Me.PnlContainerNavigator.Visible = False
        '
        'PnlNavigator
        '
        Me.PnlNavigator.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRange)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Controls.Add(Me.BtnRefresh)
        Me.PnlNavigator.Location = New System.Drawing.Point(3, 4)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlNavigator.Size = New System.Drawing.Size(474, 36)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(34, 4)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(372, 28)
        Me.LblRange.TabIndex = 26
        Me.LblRange.Text = "11550-11600 de 12000"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.BackColor = System.Drawing.Color.White
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPreviousRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRange.Location = New System.Drawing.Point(406, 4)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(32, 28)
        Me.BtnPreviousRange.TabIndex = 25
        Me.BtnPreviousRange.Text = "<"
        Me.BtnPreviousRange.UseVisualStyleBackColor = False
        '
        'BtnNextRange
        '
        Me.BtnNextRange.BackColor = System.Drawing.Color.White
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnNextRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNextRange.Location = New System.Drawing.Point(438, 4)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(32, 28)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        Me.BtnNextRange.UseVisualStyleBackColor = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.BackColor = System.Drawing.Color.White
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRefresh.Enabled = False
        Me.BtnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ImageIndex = 0
        Me.BtnRefresh.ImageList = Me.ImageList1
        Me.BtnRefresh.Location = New System.Drawing.Point(4, 4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(30, 28)
        Me.BtnRefresh.TabIndex = 23
        Me.BtnRefresh.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.BtnSelect)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 247)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(481, 28)
        Me.Panel4.TabIndex = 8
        '
        'BtnSelect
        '
        Me.BtnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelect.Location = New System.Drawing.Point(403, 0)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(78, 28)
        Me.BtnSelect.TabIndex = 10
        Me.BtnSelect.Text = "SELECT"
        Me.BtnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelect.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblTitle.Size = New System.Drawing.Size(43, 26)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(331, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 11
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(413, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(60, 30)
        Me.BtnClose.TabIndex = 12
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(481, 30)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(481, 32)
        Me.Panel2.TabIndex = 5
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpDescription)
        Me.PanelHeader.Controls.Add(Me.GrpCharateristics)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(489, 248)
        Me.PanelHeader.TabIndex = 31
        '
        'GrpDescription
        '
        Me.GrpDescription.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpDescription.Location = New System.Drawing.Point(11, 40)
        Me.GrpDescription.Name = "GrpDescription"
        Me.GrpDescription.Size = New System.Drawing.Size(300, 172)
        Me.GrpDescription.TabIndex = 36
        Me.GrpDescription.TabStop = False
        Me.GrpDescription.Text = "Description"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 201.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblSection, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbSection, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLane, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbLane, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTypeRackPosition, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbRackPositionTypes, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbState, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblState, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDescription, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDescription, 1, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(285, 142)
        Me.TableLayoutPanel2.TabIndex = 34
        '
        'LblSection
        '
        Me.LblSection.AutoSize = True
        Me.LblSection.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSection.Location = New System.Drawing.Point(33, 0)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(54, 28)
        Me.LblSection.TabIndex = 2
        Me.LblSection.Text = "SECTION"
        Me.LblSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSection
        '
        Me.CmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbSection.FormattingEnabled = True
        Me.CmbSection.Location = New System.Drawing.Point(93, 3)
        Me.CmbSection.Name = "CmbSection"
        Me.CmbSection.Size = New System.Drawing.Size(187, 21)
        Me.CmbSection.TabIndex = 1
        '
        'LblLane
        '
        Me.LblLane.AutoSize = True
        Me.LblLane.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLane.Location = New System.Drawing.Point(52, 28)
        Me.LblLane.Name = "LblLane"
        Me.LblLane.Size = New System.Drawing.Size(35, 28)
        Me.LblLane.TabIndex = 4
        Me.LblLane.Text = "LANE"
        Me.LblLane.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbLane
        '
        Me.CmbLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLane.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbLane.FormattingEnabled = True
        Me.CmbLane.Location = New System.Drawing.Point(93, 31)
        Me.CmbLane.Name = "CmbLane"
        Me.CmbLane.Size = New System.Drawing.Size(187, 21)
        Me.CmbLane.TabIndex = 2
        '
        'LblTypeRackPosition
        '
        Me.LblTypeRackPosition.AutoSize = True
        Me.LblTypeRackPosition.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTypeRackPosition.Location = New System.Drawing.Point(20, 56)
        Me.LblTypeRackPosition.Name = "LblTypeRackPosition"
        Me.LblTypeRackPosition.Size = New System.Drawing.Size(67, 28)
        Me.LblTypeRackPosition.TabIndex = 33
        Me.LblTypeRackPosition.Text = "TYPE RACK POSITION"
        Me.LblTypeRackPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbRackPositionTypes
        '
        Me.CmbRackPositionTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRackPositionTypes.DropDownWidth = 150
        Me.CmbRackPositionTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbRackPositionTypes.FormattingEnabled = True
        Me.CmbRackPositionTypes.Location = New System.Drawing.Point(93, 59)
        Me.CmbRackPositionTypes.Name = "CmbRackPositionTypes"
        Me.CmbRackPositionTypes.Size = New System.Drawing.Size(187, 21)
        Me.CmbRackPositionTypes.TabIndex = 3
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.DropDownWidth = 240
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(93, 87)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(187, 21)
        Me.CmbState.TabIndex = 4
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(45, 84)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 44
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(7, 112)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 30)
        Me.LblDescription.TabIndex = 41
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(93, 115)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(183, 20)
        Me.TxtDescription.TabIndex = 5
        '
        'GrpCharateristics
        '
        Me.GrpCharateristics.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpCharateristics.Location = New System.Drawing.Point(317, 40)
        Me.GrpCharateristics.Name = "GrpCharateristics"
        Me.GrpCharateristics.Size = New System.Drawing.Size(160, 172)
        Me.GrpCharateristics.TabIndex = 35
        Me.GrpCharateristics.TabStop = False
        Me.GrpCharateristics.Text = "Charateristics"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumn, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPairOdd, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtColumn, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeight, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepth, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPairOdd, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtHeigth, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDepth, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(140, 112)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblColumn
        '
        Me.LblColumn.AutoSize = True
        Me.LblColumn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumn.Location = New System.Drawing.Point(26, 0)
        Me.LblColumn.Name = "LblColumn"
        Me.LblColumn.Size = New System.Drawing.Size(53, 28)
        Me.LblColumn.TabIndex = 6
        Me.LblColumn.Text = "COLUMN"
        Me.LblColumn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPairOdd
        '
        Me.LblPairOdd.AutoSize = True
        Me.LblPairOdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPairOdd.Location = New System.Drawing.Point(18, 28)
        Me.LblPairOdd.Name = "LblPairOdd"
        Me.LblPairOdd.Size = New System.Drawing.Size(61, 28)
        Me.LblPairOdd.TabIndex = 5
        Me.LblPairOdd.Text = "PAIR/ODD"
        Me.LblPairOdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtColumn
        '
        Me.TxtColumn.Location = New System.Drawing.Point(85, 3)
        Me.TxtColumn.Name = "TxtColumn"
        Me.TxtColumn.Size = New System.Drawing.Size(47, 20)
        Me.TxtColumn.TabIndex = 6
        '
        'LblHeight
        '
        Me.LblHeight.AutoSize = True
        Me.LblHeight.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeight.Location = New System.Drawing.Point(31, 56)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(48, 28)
        Me.LblHeight.TabIndex = 3
        Me.LblHeight.Text = "HEIGHT"
        Me.LblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepth
        '
        Me.LblDepth.AutoSize = True
        Me.LblDepth.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepth.Location = New System.Drawing.Point(35, 84)
        Me.LblDepth.Name = "LblDepth"
        Me.LblDepth.Size = New System.Drawing.Size(44, 28)
        Me.LblDepth.TabIndex = 10
        Me.LblDepth.Text = "DEPTH"
        Me.LblDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbPairOdd
        '
        Me.CmbPairOdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPairOdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPairOdd.FormattingEnabled = True
        Me.CmbPairOdd.Location = New System.Drawing.Point(85, 31)
        Me.CmbPairOdd.Name = "CmbPairOdd"
        Me.CmbPairOdd.Size = New System.Drawing.Size(50, 21)
        Me.CmbPairOdd.TabIndex = 7
        '
        'TxtHeigth
        '
        Me.TxtHeigth.Location = New System.Drawing.Point(85, 59)
        Me.TxtHeigth.Name = "TxtHeigth"
        Me.TxtHeigth.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeigth.TabIndex = 8
        '
        'TxtDepth
        '
        Me.TxtDepth.Location = New System.Drawing.Point(85, 87)
        Me.TxtDepth.Name = "TxtDepth"
        Me.TxtDepth.Size = New System.Drawing.Size(50, 20)
        Me.TxtDepth.TabIndex = 9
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
        Me.Panel3.Location = New System.Drawing.Point(0, 527)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(489, 24)
        Me.Panel3.TabIndex = 32
        '
        'SelectPositionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(489, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "SelectPositionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SelectLocationTinPutwayTaskForm"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PnlContainerNavigator.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpDescription.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GrpCharateristics.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents PanelDetail As Panel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TlsDgvCount As ToolStripStatusLabel
    Friend WithEvents PnlContainerNavigator As Panel
    Friend WithEvents PnlNavigator As Panel
    Friend WithEvents LblRange As Label
    Friend WithEvents BtnPreviousRange As Button
    Friend WithEvents BtnNextRange As Button
    Friend WithEvents BtnRefresh As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnSelect As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnSearch As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents LblDescription As Label
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents LblState As Label
    Friend WithEvents CmbState As ComboBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblSection As Label
    Friend WithEvents CmbSection As ComboBox
    Friend WithEvents LblLane As Label
    Friend WithEvents CmbLane As ComboBox
    Friend WithEvents LblTypeRackPosition As Label
    Friend WithEvents CmbRackPositionTypes As ComboBox
    Friend WithEvents GrpDescription As GroupBox
    Friend WithEvents GrpCharateristics As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblColumn As Label
    Friend WithEvents LblPairOdd As Label
    Friend WithEvents TxtColumn As TextBox
    Friend WithEvents LblHeight As Label
    Friend WithEvents LblDepth As Label
    Friend WithEvents CmbPairOdd As ComboBox
    Friend WithEvents TxtHeigth As TextBox
    Friend WithEvents TxtDepth As TextBox
End Class
