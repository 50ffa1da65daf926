<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtTaskTypesUsersForm_Mod
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtTaskTypesUsersForm_Mod))
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpTaskTypes = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlsStatus = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlHeadOwner = New System.Windows.Forms.Panel()
        Me.BtnLink = New System.Windows.Forms.Button()
        Me.BtnUnlink = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GrpContexData = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.GrpUserSelected = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.LblUserDescription = New System.Windows.Forms.Label()
        Me.LblUserValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnUserSupr = New System.Windows.Forms.Button()
        Me.BtnUser = New System.Windows.Forms.Button()
        Me.LblUserDescriptionValue = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpTaskTypes.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TlsStatus.SuspendLayout()
        Me.PnlHeadOwner.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContexData.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpUserSelected.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel3.Location = New System.Drawing.Point(0, 350)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(780, 24)
        Me.Panel3.TabIndex = 26
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpTaskTypes)
        Me.PnlBody.Controls.Add(Me.GrpContexData)
        Me.PnlBody.Controls.Add(Me.GrpUserSelected)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(780, 336)
        Me.PnlBody.TabIndex = 28
        '
        'GrpTaskTypes
        '
        Me.GrpTaskTypes.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpTaskTypes.Location = New System.Drawing.Point(441, 5)
        Me.GrpTaskTypes.Name = "GrpTaskTypes"
        Me.GrpTaskTypes.Size = New System.Drawing.Size(331, 305)
        Me.GrpTaskTypes.TabIndex = 3
        Me.GrpTaskTypes.TabStop = False
        Me.GrpTaskTypes.Text = "Task Types"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TlsStatus, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.PnlHeadOwner, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DataGridView1, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 12)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.44068!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.55932!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(315, 287)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TlsStatus
        '
        Me.TlsStatus.BackColor = System.Drawing.Color.White
        Me.TlsStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.TlsStatus.Location = New System.Drawing.Point(0, 266)
        Me.TlsStatus.Name = "TlsStatus"
        Me.TlsStatus.Size = New System.Drawing.Size(315, 21)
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
        Me.PnlHeadOwner.Controls.Add(Me.BtnLink)
        Me.PnlHeadOwner.Controls.Add(Me.BtnUnlink)
        Me.PnlHeadOwner.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlHeadOwner.Location = New System.Drawing.Point(2, 2)
        Me.PnlHeadOwner.Margin = New System.Windows.Forms.Padding(2)
        Me.PnlHeadOwner.Name = "PnlHeadOwner"
        Me.PnlHeadOwner.Size = New System.Drawing.Size(311, 26)
        Me.PnlHeadOwner.TabIndex = 0
        '
        'BtnLink
        '
        Me.BtnLink.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnLink.Location = New System.Drawing.Point(161, 0)
        Me.BtnLink.Name = "BtnLink"
        Me.BtnLink.Size = New System.Drawing.Size(75, 26)
        Me.BtnLink.TabIndex = 45
        Me.BtnLink.Text = "LINK"
        Me.BtnLink.UseVisualStyleBackColor = True
        '
        'BtnUnlink
        '
        Me.BtnUnlink.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUnlink.Location = New System.Drawing.Point(236, 0)
        Me.BtnUnlink.Name = "BtnUnlink"
        Me.BtnUnlink.Size = New System.Drawing.Size(75, 26)
        Me.BtnUnlink.TabIndex = 44
        Me.BtnUnlink.Text = "UNLINK"
        Me.BtnUnlink.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 33)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(309, 230)
        Me.DataGridView1.TabIndex = 1
        '
        'GrpContexData
        '
        Me.GrpContexData.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpContexData.Location = New System.Drawing.Point(12, 4)
        Me.GrpContexData.Name = "GrpContexData"
        Me.GrpContexData.Size = New System.Drawing.Size(423, 82)
        Me.GrpContexData.TabIndex = 11
        Me.GrpContexData.TabStop = False
        Me.GrpContexData.Text = "GrpContextData"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 253.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(404, 58)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(82, 28)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 30)
        Me.LblDepot.TabIndex = 17
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(77, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 18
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
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(133, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 13, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(236, 24)
        Me.LblOwnerValue.TabIndex = 16
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = False
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(133, 30)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 13, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(236, 25)
        Me.LblDepotValue.TabIndex = 15
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpUserSelected
        '
        Me.GrpUserSelected.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpUserSelected.Location = New System.Drawing.Point(12, 92)
        Me.GrpUserSelected.Name = "GrpUserSelected"
        Me.GrpUserSelected.Size = New System.Drawing.Size(423, 115)
        Me.GrpUserSelected.TabIndex = 2
        Me.GrpUserSelected.TabStop = False
        Me.GrpUserSelected.Text = "User Selected"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 249.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblUser, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblUserDescription, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblUserValue, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblUserDescriptionValue, 1, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(413, 89)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Location = New System.Drawing.Point(83, 0)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(37, 28)
        Me.LblUser.TabIndex = 12
        Me.LblUser.Text = "USER"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUserDescription
        '
        Me.LblUserDescription.AutoSize = True
        Me.LblUserDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUserDescription.Location = New System.Drawing.Point(40, 28)
        Me.LblUserDescription.Name = "LblUserDescription"
        Me.LblUserDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblUserDescription.TabIndex = 10
        Me.LblUserDescription.Text = "DESCRIPTION"
        Me.LblUserDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUserValue
        '
        Me.LblUserValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserValue.AutoSize = False
        Me.LblUserValue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblUserValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserValue.Location = New System.Drawing.Point(127, 2)
        Me.LblUserValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblUserValue.Name = "LblUserValue"
        Me.LblUserValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblUserValue.Size = New System.Drawing.Size(241, 24)
        Me.LblUserValue.TabIndex = 14
        Me.LblUserValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnUserSupr)
        Me.Panel4.Controls.Add(Me.BtnUser)
        Me.Panel4.Location = New System.Drawing.Point(374, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(89, 24)
        Me.Panel4.TabIndex = 36
        '
        'BtnUserSupr
        '
        Me.BtnUserSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnUserSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUserSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUserSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUserSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnUserSupr.Name = "BtnUserSupr"
        Me.BtnUserSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnUserSupr.TabIndex = 34
        Me.BtnUserSupr.Text = "-"
        Me.BtnUserSupr.UseVisualStyleBackColor = True
        Me.BtnUserSupr.Visible = False
        '
        'BtnUser
        '
        Me.BtnUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUser.Location = New System.Drawing.Point(0, 0)
        Me.BtnUser.Name = "BtnUser"
        Me.BtnUser.Size = New System.Drawing.Size(30, 24)
        Me.BtnUser.TabIndex = 33
        Me.BtnUser.Text = "..."
        Me.BtnUser.UseVisualStyleBackColor = True
        '
        'LblUserDescriptionValue
        '
        Me.LblUserDescriptionValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserDescriptionValue.AutoSize = False
        Me.LblUserDescriptionValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblUserDescriptionValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserDescriptionValue.Location = New System.Drawing.Point(127, 30)
        Me.LblUserDescriptionValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblUserDescriptionValue.Name = "LblUserDescriptionValue"
        Me.LblUserDescriptionValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.TableLayoutPanel2.SetRowSpan(Me.LblUserDescriptionValue, 2)
        Me.LblUserDescriptionValue.Size = New System.Drawing.Size(241, 57)
        Me.LblUserDescriptionValue.TabIndex = 37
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
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(780, 38)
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
        Me.Panel2.Size = New System.Drawing.Size(780, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(480, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
        '
        'CreateEditTmtTaskTypesUsersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(780, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTmtTaskTypesUsersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtTaskTypesUsersForm"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpTaskTypes.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TlsStatus.ResumeLayout(False)
        Me.TlsStatus.PerformLayout()
        Me.PnlHeadOwner.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContexData.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpUserSelected.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents GrpUserSelected As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents LblUserDescription As System.Windows.Forms.Label
    Friend WithEvents LblUserValue As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnUserSupr As System.Windows.Forms.Button
    Friend WithEvents BtnUser As System.Windows.Forms.Button
    Friend WithEvents LblUserDescriptionValue As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDepotValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents GrpContexData As System.Windows.Forms.GroupBox
    Friend WithEvents GrpTaskTypes As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlsStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlHeadOwner As System.Windows.Forms.Panel
    Friend WithEvents BtnLink As System.Windows.Forms.Button
    Friend WithEvents BtnUnlink As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

End Class
