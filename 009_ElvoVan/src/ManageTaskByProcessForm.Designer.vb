<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ManageTaskByProcessForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManageTaskByProcessForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOrders = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblProcessIdValue = New System.Windows.Forms.Label()
        Me.LblLinesValue = New System.Windows.Forms.Label()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.GrpUsers = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabTaskType = New System.Windows.Forms.TabPage()
        Me.DgvByTaskType = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ChkPicking = New System.Windows.Forms.CheckBox()
        Me.ChkPickingZone = New System.Windows.Forms.CheckBox()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.ChkPalletComplete = New System.Windows.Forms.CheckBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TlsPickingOrdersCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvTaskType = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabTerminal = New System.Windows.Forms.TabPage()
        Me.DgvOnlyTerminal = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvOnlyTerminal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabUsers = New System.Windows.Forms.TabPage()
        Me.DgvAllUsersConnected = New System.Windows.Forms.DataGridView()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvUsersConnected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.ChkOnlyConnected = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.GrpAssignTask = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkActiveTasks = New System.Windows.Forms.CheckBox()
        Me.LblAssingUser = New System.Windows.Forms.Label()
        Me.LblAssingTaskType = New System.Windows.Forms.Label()
        Me.LblTaskTypeSelected = New System.Windows.Forms.Label()
        Me.LblUserSelected = New System.Windows.Forms.Label()
        Me.BtnSelected = New System.Windows.Forms.Button()
        Me.ChkPalletCompleteAssing = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ChkPickingAssing = New System.Windows.Forms.CheckBox()
        Me.ChkPickingZoneAssing = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.GrpUsers.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabTaskType.SuspendLayout()
        CType(Me.DgvByTaskType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.TabTerminal.SuspendLayout()
        CType(Me.DgvOnlyTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabUsers.SuspendLayout()
        CType(Me.DgvAllUsersConnected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GrpAssignTask.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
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
        Me.Panel2.Size = New System.Drawing.Size(814, 32)
        Me.Panel2.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(514, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 5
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 279.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrders, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessIdValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLinesValue, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(783, 89)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'LblOrders
        '
        Me.LblOrders.AutoSize = True
        Me.LblOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrders.Location = New System.Drawing.Point(54, 56)
        Me.LblOrders.Name = "LblOrders"
        Me.LblOrders.Size = New System.Drawing.Size(53, 33)
        Me.LblOrders.TabIndex = 46
        Me.LblOrders.Text = "ORDERS"
        Me.LblOrders.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(89, 28)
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
        Me.LblDepotValue.Location = New System.Drawing.Point(482, 2)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(271, 24)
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
        Me.LblOwnerValue.Location = New System.Drawing.Point(114, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(244, 24)
        Me.LblOwnerValue.TabIndex = 40
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(58, 0)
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
        Me.LblDepot.Location = New System.Drawing.Point(431, 0)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 28)
        Me.LblDepot.TabIndex = 42
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(481, 31)
        Me.TxtDescription.MaxLength = 128
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TableLayoutPanel1.SetRowSpan(Me.TxtDescription, 2)
        Me.TxtDescription.Size = New System.Drawing.Size(272, 55)
        Me.TxtDescription.TabIndex = 28
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(395, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 27
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessIdValue
        '
        Me.LblProcessIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIdValue.AutoSize = False
        Me.LblProcessIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProcessIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIdValue.Location = New System.Drawing.Point(114, 30)
        Me.LblProcessIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProcessIdValue.Name = "LblProcessIdValue"
        Me.LblProcessIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProcessIdValue.Size = New System.Drawing.Size(244, 24)
        Me.LblProcessIdValue.TabIndex = 44
        Me.LblProcessIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLinesValue
        '
        Me.LblLinesValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLinesValue.AutoSize = False
        Me.LblLinesValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblLinesValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLinesValue.Location = New System.Drawing.Point(114, 58)
        Me.LblLinesValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblLinesValue.Name = "LblLinesValue"
        Me.LblLinesValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblLinesValue.Size = New System.Drawing.Size(244, 25)
        Me.LblLinesValue.TabIndex = 45
        Me.LblLinesValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpProcess
        '
        Me.GrpProcess.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpProcess.Location = New System.Drawing.Point(11, 38)
        Me.GrpProcess.Name = "GrpProcess"
        Me.GrpProcess.Size = New System.Drawing.Size(795, 114)
        Me.GrpProcess.TabIndex = 8
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "GrpProcess"
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 592)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(814, 24)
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
        'GrpUsers
        '
        Me.GrpUsers.Controls.Add(Me.TabControl1)
        Me.GrpUsers.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpUsers.Location = New System.Drawing.Point(11, 159)
        Me.GrpUsers.Name = "GrpUsers"
        Me.GrpUsers.Size = New System.Drawing.Size(795, 365)
        Me.GrpUsers.TabIndex = 25
        Me.GrpUsers.TabStop = False
        Me.GrpUsers.Text = "GrpUsers"
        '
        'TabControl1
        '
        Me.TabControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TabControl1.Controls.Add(Me.TabTaskType)
        Me.TabControl1.Controls.Add(Me.TabTerminal)
        Me.TabControl1.Controls.Add(Me.TabUsers)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(789, 313)
        Me.TabControl1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSelect})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 26)
        '
        'TlsSelect
        '
        Me.TlsSelect.Name = "TlsSelect"
        Me.TlsSelect.Size = New System.Drawing.Size(113, 22)
        Me.TlsSelect.Text = "SELECT"
        '
        'TabTaskType
        '
        Me.TabTaskType.Controls.Add(Me.DgvByTaskType)
        Me.TabTaskType.Controls.Add(Me.TableLayoutPanel3)
        Me.TabTaskType.Controls.Add(Me.StatusStrip2)
        Me.TabTaskType.Location = New System.Drawing.Point(4, 22)
        Me.TabTaskType.Name = "TabTaskType"
        Me.TabTaskType.Size = New System.Drawing.Size(781, 287)
        Me.TabTaskType.TabIndex = 2
        Me.TabTaskType.Text = "ByTaskType"
        Me.TabTaskType.UseVisualStyleBackColor = True
        '
        'DgvByTaskType
        '
        Me.DgvByTaskType.BackgroundColor = System.Drawing.Color.White
        Me.DgvByTaskType.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvByTaskType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvByTaskType.Location = New System.Drawing.Point(0, 27)
        Me.DgvByTaskType.Name = "DgvByTaskType"
        Me.DgvByTaskType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvByTaskType.Size = New System.Drawing.Size(781, 238)
        Me.DgvByTaskType.TabIndex = 29
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 421.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkAll, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkPalletComplete, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(781, 27)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ChkPicking)
        Me.Panel4.Controls.Add(Me.ChkPickingZone)
        Me.Panel4.Location = New System.Drawing.Point(120, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(120, 28)
        Me.Panel4.TabIndex = 4
        '
        'ChkPicking
        '
        Me.ChkPicking.AutoSize = True
        Me.ChkPicking.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPicking.Location = New System.Drawing.Point(89, 0)
        Me.ChkPicking.Name = "ChkPicking"
        Me.ChkPicking.Size = New System.Drawing.Size(61, 28)
        Me.ChkPicking.TabIndex = 0
        Me.ChkPicking.Text = "Picking"
        Me.ChkPicking.UseVisualStyleBackColor = True
        '
        'ChkPickingZone
        '
        Me.ChkPickingZone.AutoSize = True
        Me.ChkPickingZone.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPickingZone.Location = New System.Drawing.Point(0, 0)
        Me.ChkPickingZone.Name = "ChkPickingZone"
        Me.ChkPickingZone.Size = New System.Drawing.Size(89, 28)
        Me.ChkPickingZone.TabIndex = 1
        Me.ChkPickingZone.Text = "Picking-Zone"
        Me.ChkPickingZone.UseVisualStyleBackColor = True
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Checked = True
        Me.ChkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAll.Location = New System.Drawing.Point(3, 3)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkAll.TabIndex = 49
        Me.ChkAll.Text = "All"
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'ChkPalletComplete
        '
        Me.ChkPalletComplete.AutoSize = True
        Me.ChkPalletComplete.Location = New System.Drawing.Point(243, 3)
        Me.ChkPalletComplete.Name = "ChkPalletComplete"
        Me.ChkPalletComplete.Size = New System.Drawing.Size(96, 17)
        Me.ChkPalletComplete.TabIndex = 2
        Me.ChkPalletComplete.Text = "PalletComplete"
        Me.ChkPalletComplete.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsPickingOrdersCount, Me.TlsDgvTaskType})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 265)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(781, 22)
        Me.StatusStrip2.TabIndex = 28
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'TlsPickingOrdersCount
        '
        Me.TlsPickingOrdersCount.BackColor = System.Drawing.Color.Transparent
        Me.TlsPickingOrdersCount.Name = "TlsPickingOrdersCount"
        Me.TlsPickingOrdersCount.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvTaskType
        '
        Me.TlsDgvTaskType.Name = "TlsDgvTaskType"
        Me.TlsDgvTaskType.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvTaskType.Text = "Listo"
        '
        'TabTerminal
        '
        Me.TabTerminal.Controls.Add(Me.DgvOnlyTerminal)
        Me.TabTerminal.Controls.Add(Me.StatusStrip1)
        Me.TabTerminal.Location = New System.Drawing.Point(4, 22)
        Me.TabTerminal.Name = "TabTerminal"
        Me.TabTerminal.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTerminal.Size = New System.Drawing.Size(781, 287)
        Me.TabTerminal.TabIndex = 1
        Me.TabTerminal.Text = "OnlyTerminal"
        Me.TabTerminal.UseVisualStyleBackColor = True
        '
        'DgvOnlyTerminal
        '
        Me.DgvOnlyTerminal.BackgroundColor = System.Drawing.Color.White
        Me.DgvOnlyTerminal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvOnlyTerminal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOnlyTerminal.Location = New System.Drawing.Point(3, 3)
        Me.DgvOnlyTerminal.Name = "DgvOnlyTerminal"
        Me.DgvOnlyTerminal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOnlyTerminal.Size = New System.Drawing.Size(775, 259)
        Me.DgvOnlyTerminal.TabIndex = 30
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TlsDgvOnlyTerminal})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 262)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(775, 22)
        Me.StatusStrip1.TabIndex = 28
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvOnlyTerminal
        '
        Me.TlsDgvOnlyTerminal.Name = "TlsDgvOnlyTerminal"
        Me.TlsDgvOnlyTerminal.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvOnlyTerminal.Text = "Listo"
        '
        'TabUsers
        '
        Me.TabUsers.Controls.Add(Me.DgvAllUsersConnected)
        Me.TabUsers.Controls.Add(Me.StatusStrip3)
        Me.TabUsers.Location = New System.Drawing.Point(4, 22)
        Me.TabUsers.Name = "TabUsers"
        Me.TabUsers.Padding = New System.Windows.Forms.Padding(3)
        Me.TabUsers.Size = New System.Drawing.Size(781, 287)
        Me.TabUsers.TabIndex = 0
        Me.TabUsers.Text = "AllUsersConnected"
        Me.TabUsers.UseVisualStyleBackColor = True
        '
        'DgvAllUsersConnected
        '
        Me.DgvAllUsersConnected.BackgroundColor = System.Drawing.Color.White
        Me.DgvAllUsersConnected.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvAllUsersConnected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAllUsersConnected.Location = New System.Drawing.Point(3, 3)
        Me.DgvAllUsersConnected.Name = "DgvAllUsersConnected"
        Me.DgvAllUsersConnected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAllUsersConnected.Size = New System.Drawing.Size(775, 259)
        Me.DgvAllUsersConnected.TabIndex = 30
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.TlsDgvUsersConnected})
        Me.StatusStrip3.Location = New System.Drawing.Point(3, 262)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(775, 22)
        Me.StatusStrip3.TabIndex = 28
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvUsersConnected
        '
        Me.TlsDgvUsersConnected.Name = "TlsDgvUsersConnected"
        Me.TlsDgvUsersConnected.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvUsersConnected.Text = "Listo"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 437.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnSearch, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblUser, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtUser, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkOnlyConnected, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(789, 33)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearch.Image = Global.ElvoVan.My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(673, 0)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 33)
        Me.BtnSearch.TabIndex = 26
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Location = New System.Drawing.Point(40, 0)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(44, 33)
        Me.LblUser.TabIndex = 47
        Me.LblUser.Text = "USERS"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(90, 3)
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(134, 20)
        Me.TxtUser.TabIndex = 48
        '
        'ChkOnlyConnected
        '
        Me.ChkOnlyConnected.AutoSize = True
        Me.ChkOnlyConnected.Checked = True
        Me.ChkOnlyConnected.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOnlyConnected.Location = New System.Drawing.Point(239, 3)
        Me.ChkOnlyConnected.Name = "ChkOnlyConnected"
        Me.ChkOnlyConnected.Size = New System.Drawing.Size(118, 17)
        Me.ChkOnlyConnected.TabIndex = 50
        Me.ChkOnlyConnected.Text = "ChkOnlyConnected"
        Me.ChkOnlyConnected.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "LogOn.ico")
        Me.ImageList1.Images.SetKeyName(1, "LogOff.ico")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "InLine.png")
        Me.ImageList2.Images.SetKeyName(1, "OffLine.png")
        '
        'GrpAssignTask
        '
        Me.GrpAssignTask.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpAssignTask.Location = New System.Drawing.Point(13, 530)
        Me.GrpAssignTask.Name = "GrpAssignTask"
        Me.GrpAssignTask.Size = New System.Drawing.Size(793, 88)
        Me.GrpAssignTask.TabIndex = 26
        Me.GrpAssignTask.TabStop = False
        Me.GrpAssignTask.Text = "GrpAssingTask"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 251.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ChkActiveTasks, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblAssingUser, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblAssingTaskType, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblTaskTypeSelected, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblUserSelected, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnSelected, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChkPalletCompleteAssing, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 2, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(11, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(776, 62)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'ChkActiveTasks
        '
        Me.ChkActiveTasks.AutoSize = True
        Me.ChkActiveTasks.Checked = True
        Me.ChkActiveTasks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkActiveTasks.Location = New System.Drawing.Point(3, 3)
        Me.ChkActiveTasks.Name = "ChkActiveTasks"
        Me.ChkActiveTasks.Size = New System.Drawing.Size(85, 17)
        Me.ChkActiveTasks.TabIndex = 51
        Me.ChkActiveTasks.Text = "ActiveTasks"
        Me.ChkActiveTasks.UseVisualStyleBackColor = False
        '
        'LblAssingUser
        '
        Me.LblAssingUser.AutoSize = True
        Me.LblAssingUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAssingUser.Location = New System.Drawing.Point(61, 31)
        Me.LblAssingUser.Name = "LblAssingUser"
        Me.LblAssingUser.Size = New System.Drawing.Size(37, 31)
        Me.LblAssingUser.TabIndex = 48
        Me.LblAssingUser.Text = "USER"
        Me.LblAssingUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAssingTaskType
        '
        Me.LblAssingTaskType.AutoSize = True
        Me.LblAssingTaskType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAssingTaskType.Location = New System.Drawing.Point(345, 31)
        Me.LblAssingTaskType.Name = "LblAssingTaskType"
        Me.LblAssingTaskType.Size = New System.Drawing.Size(66, 31)
        Me.LblAssingTaskType.TabIndex = 51
        Me.LblAssingTaskType.Text = "TASK TYPE"
        Me.LblAssingTaskType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaskTypeSelected
        '
        Me.LblTaskTypeSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaskTypeSelected.AutoSize = False
        Me.LblTaskTypeSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTaskTypeSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.LblTaskTypeSelected, 2)
        Me.LblTaskTypeSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaskTypeSelected.Location = New System.Drawing.Point(418, 33)
        Me.LblTaskTypeSelected.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTaskTypeSelected.Name = "LblTaskTypeSelected"
        Me.LblTaskTypeSelected.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTaskTypeSelected.Size = New System.Drawing.Size(354, 25)
        Me.LblTaskTypeSelected.TabIndex = 50
        Me.LblTaskTypeSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUserSelected
        '
        Me.LblUserSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserSelected.AutoSize = False
        Me.LblUserSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblUserSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserSelected.Location = New System.Drawing.Point(105, 33)
        Me.LblUserSelected.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblUserSelected.Name = "LblUserSelected"
        Me.LblUserSelected.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblUserSelected.Size = New System.Drawing.Size(182, 25)
        Me.LblUserSelected.TabIndex = 49
        Me.LblUserSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSelected
        '
        Me.BtnSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelected.Image = CType(resources.GetObject("BtnSelected.Image"), System.Drawing.Image)
        Me.BtnSelected.Location = New System.Drawing.Point(689, 0)
        Me.BtnSelected.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSelected.Name = "BtnSelected"
        Me.BtnSelected.Size = New System.Drawing.Size(87, 31)
        Me.BtnSelected.TabIndex = 53
        Me.BtnSelected.Text = "SAVE"
        Me.BtnSelected.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelected.UseVisualStyleBackColor = True
        '
        'ChkPalletCompleteAssing
        '
        Me.ChkPalletCompleteAssing.AutoSize = True
        Me.ChkPalletCompleteAssing.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPalletCompleteAssing.Location = New System.Drawing.Point(417, 3)
        Me.ChkPalletCompleteAssing.Name = "ChkPalletCompleteAssing"
        Me.ChkPalletCompleteAssing.Size = New System.Drawing.Size(96, 25)
        Me.ChkPalletCompleteAssing.TabIndex = 30
        Me.ChkPalletCompleteAssing.Text = "PalletComplete"
        Me.ChkPalletCompleteAssing.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ChkPickingAssing)
        Me.Panel3.Controls.Add(Me.ChkPickingZoneAssing)
        Me.Panel3.Location = New System.Drawing.Point(291, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 31)
        Me.Panel3.TabIndex = 52
        '
        'ChkPickingAssing
        '
        Me.ChkPickingAssing.AutoSize = True
        Me.ChkPickingAssing.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPickingAssing.Location = New System.Drawing.Point(89, 0)
        Me.ChkPickingAssing.Name = "ChkPickingAssing"
        Me.ChkPickingAssing.Size = New System.Drawing.Size(61, 31)
        Me.ChkPickingAssing.TabIndex = 27
        Me.ChkPickingAssing.Text = "Picking"
        Me.ChkPickingAssing.UseVisualStyleBackColor = True
        '
        'ChkPickingZoneAssing
        '
        Me.ChkPickingZoneAssing.AutoSize = True
        Me.ChkPickingZoneAssing.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkPickingZoneAssing.Location = New System.Drawing.Point(0, 0)
        Me.ChkPickingZoneAssing.Name = "ChkPickingZoneAssing"
        Me.ChkPickingZoneAssing.Size = New System.Drawing.Size(89, 31)
        Me.ChkPickingZoneAssing.TabIndex = 30
        Me.ChkPickingZoneAssing.Text = "Picking-Zone"
        Me.ChkPickingZoneAssing.UseVisualStyleBackColor = True
        '
        'ManageTaskByProcessForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(814, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpAssignTask)
        Me.Controls.Add(Me.GrpUsers)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.GrpProcess)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "ManageTaskByProcessForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ManageTaskByProcessForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.GrpUsers.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabTaskType.ResumeLayout(False)
        Me.TabTaskType.PerformLayout()
        CType(Me.DgvByTaskType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.TabTerminal.ResumeLayout(False)
        Me.TabTerminal.PerformLayout()
        CType(Me.DgvOnlyTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabUsers.ResumeLayout(False)
        Me.TabUsers.PerformLayout()
        CType(Me.DgvAllUsersConnected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GrpAssignTask.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblId As Label
    Friend WithEvents LblDepotValue As Label
    Friend WithEvents LblOwnerValue As Label
    Friend WithEvents LblOwner As Label
    Friend WithEvents LblDepot As Label
    Friend WithEvents LblDescription As Label
    Friend WithEvents LblProcessIdValue As Label
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents GrpProcess As GroupBox
    Friend WithEvents LblLinesValue As Label
    Friend WithEvents LblOrders As Label
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents GrpUsers As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabTaskType As TabPage
    Friend WithEvents TabTerminal As TabPage
    Friend WithEvents TabUsers As TabPage
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents TlsPickingOrdersCount As ToolStripStatusLabel
    Friend WithEvents TlsDgvTaskType As ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents TlsDgvOnlyTerminal As ToolStripStatusLabel
    Friend WithEvents StatusStrip3 As StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents TlsDgvUsersConnected As ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents ChkPicking As CheckBox
    Friend WithEvents ChkPickingZone As CheckBox
    Friend WithEvents ChkPalletComplete As CheckBox
    Friend WithEvents DgvByTaskType As DataGridView
    Friend WithEvents DgvOnlyTerminal As DataGridView
    Friend WithEvents DgvAllUsersConnected As DataGridView
    Friend WithEvents LblUser As Label
    Friend WithEvents TxtUser As TextBox
    Friend WithEvents BtnSearch As Button
    Friend WithEvents ChkAll As CheckBox
    Friend WithEvents ChkOnlyConnected As CheckBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents GrpAssignTask As GroupBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents LblAssingUser As Label
    Friend WithEvents LblUserSelected As Label
    Friend WithEvents LblAssingTaskType As Label
    Friend WithEvents LblTaskTypeSelected As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ChkPalletCompleteAssing As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ChkPickingAssing As CheckBox
    Friend WithEvents ChkPickingZoneAssing As CheckBox
    Friend WithEvents BtnSelected As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TlsSelect As ToolStripMenuItem
    Friend WithEvents ChkActiveTasks As CheckBox
End Class
