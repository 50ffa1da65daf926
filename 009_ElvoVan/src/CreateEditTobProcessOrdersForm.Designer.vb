<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTobProcessOrdersForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTobProcessOrdersForm))
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblProcessTypes = New System.Windows.Forms.Label()
        Me.cmbProcessTypes = New System.Windows.Forms.ComboBox()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.lblLocationType = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.cmbLocationType = New System.Windows.Forms.ComboBox()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.PnlOrders = New System.Windows.Forms.Panel()
        Me.DgvOrders = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsSelectByFile = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlActionsOrders = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTotalOrders = New System.Windows.Forms.Label()
        Me.BtnUnlinkOrder = New System.Windows.Forms.Button()
        Me.BtnLinkOrder = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpOrderLines = New System.Windows.Forms.GroupBox()
        Me.PnlFooter.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlOrders.SuspendLayout()
        CType(Me.DgvOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PnlActionsOrders.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpOrderLines.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 478)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(814, 24)
        Me.PnlFooter.TabIndex = 23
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
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 288.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 295.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblProcessTypes, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbProcessTypes, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblIdValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLocationType, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLocation, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLocationType, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLocation, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 42)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(790, 112)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'lblProcessTypes
        '
        Me.lblProcessTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProcessTypes.Location = New System.Drawing.Point(3, 84)
        Me.lblProcessTypes.Name = "lblProcessTypes"
        Me.lblProcessTypes.Size = New System.Drawing.Size(93, 28)
        Me.lblProcessTypes.TabIndex = 49
        Me.lblProcessTypes.Text = "PROCESS TYPES"
        Me.lblProcessTypes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbProcessTypes
        '
        Me.cmbProcessTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbProcessTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProcessTypes.FormattingEnabled = True
        Me.cmbProcessTypes.Location = New System.Drawing.Point(102, 87)
        Me.cmbProcessTypes.Name = "cmbProcessTypes"
        Me.cmbProcessTypes.Size = New System.Drawing.Size(282, 21)
        Me.cmbProcessTypes.TabIndex = 50
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(78, 28)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 43
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = False
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(488, 2)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(287, 24)
        Me.LblDepotValue.TabIndex = 39
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(103, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(280, 24)
        Me.LblOwnerValue.TabIndex = 40
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(487, 31)
        Me.TxtDescription.MaxLength = 128
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(288, 20)
        Me.TxtDescription.TabIndex = 28
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(47, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 41
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(437, 0)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 28)
        Me.LblDepot.TabIndex = 42
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(401, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 27
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIdValue
        '
        Me.LblIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIdValue.AutoSize = False
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdValue.Location = New System.Drawing.Point(103, 30)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIdValue.Size = New System.Drawing.Size(280, 24)
        Me.LblIdValue.TabIndex = 44
        Me.LblIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocationType
        '
        Me.lblLocationType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocationType.Location = New System.Drawing.Point(3, 56)
        Me.lblLocationType.Name = "lblLocationType"
        Me.lblLocationType.Size = New System.Drawing.Size(93, 28)
        Me.lblLocationType.TabIndex = 45
        Me.lblLocationType.Text = "Label1"
        Me.lblLocationType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Location = New System.Drawing.Point(390, 56)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(91, 28)
        Me.lblLocation.TabIndex = 46
        Me.lblLocation.Text = "Label2"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLocationType
        '
        Me.cmbLocationType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLocationType.FormattingEnabled = True
        Me.cmbLocationType.Location = New System.Drawing.Point(102, 59)
        Me.cmbLocationType.Name = "cmbLocationType"
        Me.cmbLocationType.Size = New System.Drawing.Size(282, 21)
        Me.cmbLocationType.TabIndex = 47
        '
        'cmbLocation
        '
        Me.cmbLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLocation.Enabled = False
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(487, 59)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(289, 21)
        Me.cmbLocation.TabIndex = 48
        '
        'PnlOrders
        '
        Me.PnlOrders.Controls.Add(Me.DgvOrders)
        Me.PnlOrders.Controls.Add(Me.ToolStrip1)
        Me.PnlOrders.Controls.Add(Me.StatusStrip1)
        Me.PnlOrders.Controls.Add(Me.PnlActionsOrders)
        Me.PnlOrders.Location = New System.Drawing.Point(12, 16)
        Me.PnlOrders.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlOrders.Name = "PnlOrders"
        Me.PnlOrders.Size = New System.Drawing.Size(765, 284)
        Me.PnlOrders.TabIndex = 26
        '
        'DgvOrders
        '
        Me.DgvOrders.BackgroundColor = System.Drawing.Color.White
        Me.DgvOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOrders.Location = New System.Drawing.Point(0, 25)
        Me.DgvOrders.Name = "DgvOrders"
        Me.DgvOrders.Size = New System.Drawing.Size(729, 237)
        Me.DgvOrders.TabIndex = 7
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSelectByFile})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(729, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsSelectByFile
        '
        Me.TlsSelectByFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsSelectByFile.Image = CType(resources.GetObject("TlsSelectByFile.Image"), System.Drawing.Image)
        Me.TlsSelectByFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsSelectByFile.Name = "TlsSelectByFile"
        Me.TlsSelectByFile.Size = New System.Drawing.Size(87, 22)
        Me.TlsSelectByFile.Text = "TlsSelectByFile"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 262)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(729, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PnlActionsOrders
        '
        Me.PnlActionsOrders.BackColor = System.Drawing.Color.Transparent
        Me.PnlActionsOrders.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlActionsOrders.Controls.Add(Me.Panel3)
        Me.PnlActionsOrders.Controls.Add(Me.BtnUnlinkOrder)
        Me.PnlActionsOrders.Controls.Add(Me.BtnLinkOrder)
        Me.PnlActionsOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlActionsOrders.Location = New System.Drawing.Point(729, 0)
        Me.PnlActionsOrders.Name = "PnlActionsOrders"
        Me.PnlActionsOrders.Size = New System.Drawing.Size(36, 284)
        Me.PnlActionsOrders.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.LblTotalOrders)
        Me.Panel3.Location = New System.Drawing.Point(-1, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(36, 22)
        Me.Panel3.TabIndex = 7
        '
        'LblTotalOrders
        '
        Me.LblTotalOrders.AutoSize = True
        Me.LblTotalOrders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalOrders.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblTotalOrders.Location = New System.Drawing.Point(6, 3)
        Me.LblTotalOrders.Name = "LblTotalOrders"
        Me.LblTotalOrders.Size = New System.Drawing.Size(24, 13)
        Me.LblTotalOrders.TabIndex = 50
        Me.LblTotalOrders.Text = "TO"
        Me.LblTotalOrders.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnUnlinkOrder
        '
        Me.BtnUnlinkOrder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnUnlinkOrder.Enabled = False
        Me.BtnUnlinkOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUnlinkOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUnlinkOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnlinkOrder.Location = New System.Drawing.Point(2, 58)
        Me.BtnUnlinkOrder.Name = "BtnUnlinkOrder"
        Me.BtnUnlinkOrder.Size = New System.Drawing.Size(30, 22)
        Me.BtnUnlinkOrder.TabIndex = 49
        Me.BtnUnlinkOrder.Text = "-"
        Me.BtnUnlinkOrder.UseVisualStyleBackColor = False
        '
        'BtnLinkOrder
        '
        Me.BtnLinkOrder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnLinkOrder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnLinkOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLinkOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLinkOrder.Location = New System.Drawing.Point(2, 37)
        Me.BtnLinkOrder.Name = "BtnLinkOrder"
        Me.BtnLinkOrder.Size = New System.Drawing.Size(30, 22)
        Me.BtnLinkOrder.TabIndex = 48
        Me.BtnLinkOrder.Text = "+"
        Me.BtnLinkOrder.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(806, 32)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(506, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 5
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
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpOrderLines)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(814, 476)
        Me.PanelHeader.TabIndex = 22
        '
        'GrpOrderLines
        '
        Me.GrpOrderLines.Controls.Add(Me.PnlOrders)
        Me.GrpOrderLines.Location = New System.Drawing.Point(12, 168)
        Me.GrpOrderLines.Name = "GrpOrderLines"
        Me.GrpOrderLines.Size = New System.Drawing.Size(790, 305)
        Me.GrpOrderLines.TabIndex = 27
        Me.GrpOrderLines.TabStop = False
        Me.GrpOrderLines.Text = "OrderLines"
        '
        'CreateEditTobProcessOrdersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(814, 502)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "CreateEditTobProcessOrdersForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProcessOrdersForm"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlOrders.ResumeLayout(False)
        Me.PnlOrders.PerformLayout()
        CType(Me.DgvOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PnlActionsOrders.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpOrderLines.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents PnlOrders As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents PnlActionsOrders As System.Windows.Forms.Panel
    Friend WithEvents BtnUnlinkOrder As System.Windows.Forms.Button
    Friend WithEvents BtnLinkOrder As System.Windows.Forms.Button
    Friend WithEvents LblTotalOrders As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DgvOrders As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GrpOrderLines As System.Windows.Forms.GroupBox
    Friend WithEvents LblDepotValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents LblIdValue As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsSelectByFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblLocationType As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cmbLocationType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblProcessTypes As System.Windows.Forms.Label
    Friend WithEvents cmbProcessTypes As System.Windows.Forms.ComboBox
End Class
