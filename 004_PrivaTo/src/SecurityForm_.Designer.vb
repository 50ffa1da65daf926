Partial Class SecurityForm_
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecurityForm_))
        Me.CHUsersNombre = New System.Windows.Forms.ColumnHeader()
        Me.CHUsersDescripcion = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.CHGroupsNombre = New System.Windows.Forms.ColumnHeader()
        Me.CHGroupsDescripcion = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PnlUserMain = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UPanelGruposAsignados = New System.Windows.Forms.Panel()
        Me.UListViewGroups = New System.Windows.Forms.ListView()
        Me.CUserGroupName = New System.Windows.Forms.ColumnHeader()
        Me.CUserGroupDescription = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsGroups = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsUserGroupNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsUserGroupDelete = New System.Windows.Forms.ToolStripButton()
        Me.PnlUserRight1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UTxtDescripcion = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtUPassword = New System.Windows.Forms.TextBox()
        Me.TxtUNombre = New System.Windows.Forms.TextBox()
        Me.LblUserAction = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnUserSave = New System.Windows.Forms.Button()
        Me.BtnUserCancel = New System.Windows.Forms.Button()
        Me.PnlUserLeft = New System.Windows.Forms.Panel()
        Me.UPanelUsuarios = New System.Windows.Forms.Panel()
        Me.UListViewUsers = New System.Windows.Forms.ListView()
        Me.CUserName = New System.Windows.Forms.ColumnHeader()
        Me.CUserDescription = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TlsUsers = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsUserNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsUserDelete = New System.Windows.Forms.ToolStripButton()
        Me.LblUsers = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UTxtUNameFilter = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GBtnAddGroup = New System.Windows.Forms.ToolStripButton()
        Me.GBtnRemoveGroup = New System.Windows.Forms.ToolStripButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GBtnAddUser = New System.Windows.Forms.ToolStripButton()
        Me.GBtnRemoveUser = New System.Windows.Forms.ToolStripButton()
        Me.GTxtDescripcion = New System.Windows.Forms.TextBox()
        Me.GTxtNombre = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GTxtUNameFilter = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.RBtnAddGroup = New System.Windows.Forms.ToolStripButton()
        Me.RBtnRemoveGroup = New System.Windows.Forms.ToolStripButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RBtnAddResource = New System.Windows.Forms.ToolStripButton()
        Me.RBtnRemoveResource = New System.Windows.Forms.ToolStripButton()
        Me.RTxtDescripcion = New System.Windows.Forms.TextBox()
        Me.RTxtNombre = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RTxtUNameFilter = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ATxtNombre = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ATxtUNameFilter = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.PTxtNombre = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PTxtPropFilter = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PnlUserMain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UPanelGruposAsignados.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PnlUserRight1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlUserLeft.SuspendLayout()
        Me.UPanelUsuarios.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHUsersNombre
        '
        Me.CHUsersNombre.Text = "Nombre"
        Me.CHUsersNombre.Width = 80
        '
        'CHUsersDescripcion
        '
        Me.CHUsersDescripcion.Text = "Descripcion"
        Me.CHUsersDescripcion.Width = 160
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nombre"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Descripcion"
        Me.ColumnHeader4.Width = 220
        '
        'CHGroupsNombre
        '
        Me.CHGroupsNombre.Text = "Nombre"
        Me.CHGroupsNombre.Width = 80
        '
        'CHGroupsDescripcion
        '
        Me.CHGroupsDescripcion.Text = "Descripcion"
        Me.CHGroupsDescripcion.Width = 160
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nombre"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Descripcion"
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Nombre"
        Me.ColumnHeader27.Width = 90
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Descripcion"
        Me.ColumnHeader28.Width = 220
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Nombre"
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Descripcion"
        Me.ColumnHeader26.Width = 160
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Nombre"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Descripcion"
        Me.ColumnHeader30.Width = 160
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Nombre"
        Me.ColumnHeader31.Width = 223
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Nombre"
        Me.ColumnHeader34.Width = 223
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Nombre"
        Me.ColumnHeader32.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Descripcion"
        Me.ColumnHeader33.Width = 160
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(784, 68)
        Me.PanelHeader.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(776, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(599, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 30)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(686, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 30)
        Me.BtnClose.TabIndex = 15
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(776, 32)
        Me.Panel2.TabIndex = 5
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TabControl1)
        Me.PnlBody.Controls.Add(Me.Panel5)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 68)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(784, 444)
        Me.PnlBody.TabIndex = 23
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 420)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PnlUserMain)
        Me.TabPage1.Location = New System.Drawing.Point(23, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(757, 412)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Usuarios"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PnlUserMain
        '
        Me.PnlUserMain.Controls.Add(Me.Panel3)
        Me.PnlUserMain.Controls.Add(Me.PnlUserRight1)
        Me.PnlUserMain.Controls.Add(Me.PnlUserLeft)
        Me.PnlUserMain.Location = New System.Drawing.Point(7, 13)
        Me.PnlUserMain.Name = "PnlUserMain"
        Me.PnlUserMain.Size = New System.Drawing.Size(747, 393)
        Me.PnlUserMain.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UPanelGruposAsignados)
        Me.Panel3.Location = New System.Drawing.Point(274, 173)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 188)
        Me.Panel3.TabIndex = 14
        '
        'UPanelGruposAsignados
        '
        Me.UPanelGruposAsignados.BackColor = System.Drawing.Color.White
        Me.UPanelGruposAsignados.Controls.Add(Me.UListViewGroups)
        Me.UPanelGruposAsignados.Controls.Add(Me.ToolStrip1)
        Me.UPanelGruposAsignados.Location = New System.Drawing.Point(18, 3)
        Me.UPanelGruposAsignados.Name = "UPanelGruposAsignados"
        Me.UPanelGruposAsignados.Size = New System.Drawing.Size(435, 168)
        Me.UPanelGruposAsignados.TabIndex = 10
        '
        'UListViewGroups
        '
        Me.UListViewGroups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CUserGroupName, Me.CUserGroupDescription})
        Me.UListViewGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UListViewGroups.Location = New System.Drawing.Point(0, 25)
        Me.UListViewGroups.Name = "UListViewGroups"
        Me.UListViewGroups.Size = New System.Drawing.Size(435, 143)
        Me.UListViewGroups.TabIndex = 14
        Me.UListViewGroups.UseCompatibleStateImageBehavior = False
        Me.UListViewGroups.View = System.Windows.Forms.View.Details
        '
        'CUserGroupName
        '
        Me.CUserGroupName.Text = "Name"
        Me.CUserGroupName.Width = 89
        '
        'CUserGroupDescription
        '
        Me.CUserGroupDescription.Text = "Description"
        Me.CUserGroupDescription.Width = 333
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsGroups, Me.ToolStripSeparator2, Me.TlsUserGroupNew, Me.TlsUserGroupDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(435, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsGroups
        '
        Me.TlsGroups.Name = "TlsGroups"
        Me.TlsGroups.Size = New System.Drawing.Size(45, 22)
        Me.TlsGroups.Text = "Groups"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TlsUserGroupNew
        '
        Me.TlsUserGroupNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsUserGroupNew.Image = CType(resources.GetObject("TlsUserGroupNew.Image"), System.Drawing.Image)
        Me.TlsUserGroupNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsUserGroupNew.Name = "TlsUserGroupNew"
        Me.TlsUserGroupNew.Size = New System.Drawing.Size(23, 22)
        Me.TlsUserGroupNew.Text = "ToolStripButton1"
        '
        'TlsUserGroupDelete
        '
        Me.TlsUserGroupDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsUserGroupDelete.Image = CType(resources.GetObject("TlsUserGroupDelete.Image"), System.Drawing.Image)
        Me.TlsUserGroupDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsUserGroupDelete.Name = "TlsUserGroupDelete"
        Me.TlsUserGroupDelete.Size = New System.Drawing.Size(23, 22)
        Me.TlsUserGroupDelete.Text = "ToolStripButton2"
        '
        'PnlUserRight1
        '
        Me.PnlUserRight1.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlUserRight1.Location = New System.Drawing.Point(274, 12)
        Me.PnlUserRight1.Name = "PnlUserRight1"
        Me.PnlUserRight1.Size = New System.Drawing.Size(468, 155)
        Me.PnlUserRight1.TabIndex = 13
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.23529!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.76471!))
        Me.TableLayoutPanel1.Controls.Add(Me.UTxtDescripcion, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPassword, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUPassword, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUNombre, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserAction, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(425, 142)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'UTxtDescripcion
        '
        Me.UTxtDescripcion.Location = New System.Drawing.Point(173, 93)
        Me.UTxtDescripcion.Multiline = True
        Me.UTxtDescripcion.Name = "UTxtDescripcion"
        Me.UTxtDescripcion.Size = New System.Drawing.Size(245, 42)
        Me.UTxtDescripcion.TabIndex = 9
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(87, 90)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 52)
        Me.LblDescription.TabIndex = 6
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPassword
        '
        Me.LblPassword.AutoSize = True
        Me.LblPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPassword.Location = New System.Drawing.Point(97, 62)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(70, 28)
        Me.LblPassword.TabIndex = 5
        Me.LblPassword.Text = "PASSWORD"
        Me.LblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(129, 34)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 4
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtUPassword
        '
        Me.TxtUPassword.Location = New System.Drawing.Point(173, 65)
        Me.TxtUPassword.Name = "TxtUPassword"
        Me.TxtUPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUPassword.Size = New System.Drawing.Size(245, 20)
        Me.TxtUPassword.TabIndex = 8
        '
        'TxtUNombre
        '
        Me.TxtUNombre.Location = New System.Drawing.Point(173, 37)
        Me.TxtUNombre.Name = "TxtUNombre"
        Me.TxtUNombre.Size = New System.Drawing.Size(245, 20)
        Me.TxtUNombre.TabIndex = 7
        '
        'LblUserAction
        '
        Me.LblUserAction.AutoSize = True
        Me.LblUserAction.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUserAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserAction.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblUserAction.Location = New System.Drawing.Point(3, 0)
        Me.LblUserAction.Name = "LblUserAction"
        Me.LblUserAction.Size = New System.Drawing.Size(53, 34)
        Me.LblUserAction.TabIndex = 10
        Me.LblUserAction.Text = "ACTION"
        Me.LblUserAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnUserSave)
        Me.Panel4.Controls.Add(Me.BtnUserCancel)
        Me.Panel4.Location = New System.Drawing.Point(173, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(245, 28)
        Me.Panel4.TabIndex = 18
        '
        'BtnUserSave
        '
        Me.BtnUserSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUserSave.Image = CType(resources.GetObject("BtnUserSave.Image"), System.Drawing.Image)
        Me.BtnUserSave.Location = New System.Drawing.Point(71, 0)
        Me.BtnUserSave.Name = "BtnUserSave"
        Me.BtnUserSave.Size = New System.Drawing.Size(87, 28)
        Me.BtnUserSave.TabIndex = 18
        Me.BtnUserSave.Text = "SAVE"
        Me.BtnUserSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnUserSave.UseVisualStyleBackColor = True
        '
        'BtnUserCancel
        '
        Me.BtnUserCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUserCancel.Location = New System.Drawing.Point(158, 0)
        Me.BtnUserCancel.Name = "BtnUserCancel"
        Me.BtnUserCancel.Size = New System.Drawing.Size(87, 28)
        Me.BtnUserCancel.TabIndex = 17
        Me.BtnUserCancel.Text = "CANCEL"
        Me.BtnUserCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnUserCancel.UseVisualStyleBackColor = True
        '
        'PnlUserLeft
        '
        Me.PnlUserLeft.BackColor = System.Drawing.Color.White
        Me.PnlUserLeft.Controls.Add(Me.UPanelUsuarios)
        Me.PnlUserLeft.Controls.Add(Me.LblUsers)
        Me.PnlUserLeft.Controls.Add(Me.Label2)
        Me.PnlUserLeft.Controls.Add(Me.UTxtUNameFilter)
        Me.PnlUserLeft.Location = New System.Drawing.Point(7, 12)
        Me.PnlUserLeft.Name = "PnlUserLeft"
        Me.PnlUserLeft.Size = New System.Drawing.Size(262, 349)
        Me.PnlUserLeft.TabIndex = 12
        '
        'UPanelUsuarios
        '
        Me.UPanelUsuarios.Controls.Add(Me.UListViewUsers)
        Me.UPanelUsuarios.Controls.Add(Me.ToolStrip2)
        Me.UPanelUsuarios.Location = New System.Drawing.Point(6, 75)
        Me.UPanelUsuarios.Name = "UPanelUsuarios"
        Me.UPanelUsuarios.Size = New System.Drawing.Size(245, 257)
        Me.UPanelUsuarios.TabIndex = 12
        '
        'UListViewUsers
        '
        Me.UListViewUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CUserName, Me.CUserDescription})
        Me.UListViewUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UListViewUsers.Location = New System.Drawing.Point(0, 25)
        Me.UListViewUsers.Name = "UListViewUsers"
        Me.UListViewUsers.Size = New System.Drawing.Size(245, 232)
        Me.UListViewUsers.TabIndex = 13
        Me.UListViewUsers.UseCompatibleStateImageBehavior = False
        Me.UListViewUsers.View = System.Windows.Forms.View.Details
        '
        'CUserName
        '
        Me.CUserName.Text = "Name"
        '
        'CUserDescription
        '
        Me.CUserDescription.Text = "Description"
        Me.CUserDescription.Width = 174
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsUsers, Me.ToolStripSeparator1, Me.TlsUserNew, Me.TlsUserDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TlsUsers
        '
        Me.TlsUsers.Name = "TlsUsers"
        Me.TlsUsers.Size = New System.Drawing.Size(52, 22)
        Me.TlsUsers.Text = "Usuarios"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TlsUserNew
        '
        Me.TlsUserNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsUserNew.Image = CType(resources.GetObject("TlsUserNew.Image"), System.Drawing.Image)
        Me.TlsUserNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsUserNew.Name = "TlsUserNew"
        Me.TlsUserNew.Size = New System.Drawing.Size(23, 22)
        Me.TlsUserNew.Text = "ToolStripButton1"
        '
        'TlsUserDelete
        '
        Me.TlsUserDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsUserDelete.Image = CType(resources.GetObject("TlsUserDelete.Image"), System.Drawing.Image)
        Me.TlsUserDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsUserDelete.Name = "TlsUserDelete"
        Me.TlsUserDelete.Size = New System.Drawing.Size(23, 22)
        Me.TlsUserDelete.Text = "ToolStripButton2"
        '
        'LblUsers
        '
        Me.LblUsers.AutoSize = True
        Me.LblUsers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsers.ForeColor = System.Drawing.Color.White
        Me.LblUsers.Location = New System.Drawing.Point(3, 10)
        Me.LblUsers.Name = "LblUsers"
        Me.LblUsers.Size = New System.Drawing.Size(49, 13)
        Me.LblUsers.TabIndex = 0
        Me.LblUsers.Text = "USERS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cree usuarios y adicione grupos."
        '
        'UTxtUNameFilter
        '
        Me.UTxtUNameFilter.Location = New System.Drawing.Point(9, 48)
        Me.UTxtUNameFilter.Name = "UTxtUNameFilter"
        Me.UTxtUNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.UTxtUNameFilter.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(23, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(757, 412)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Grupos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.GTxtDescripcion)
        Me.Panel6.Controls.Add(Me.GTxtNombre)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.GTxtUNameFilter)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(751, 406)
        Me.Panel6.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ToolStrip3)
        Me.Panel7.Location = New System.Drawing.Point(6, 67)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(245, 210)
        Me.Panel7.TabIndex = 11
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripSeparator3, Me.GBtnAddGroup, Me.GBtnRemoveGroup})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel3.Text = "Grupos"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'GBtnAddGroup
        '
        Me.GBtnAddGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GBtnAddGroup.Image = CType(resources.GetObject("GBtnAddGroup.Image"), System.Drawing.Image)
        Me.GBtnAddGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GBtnAddGroup.Name = "GBtnAddGroup"
        Me.GBtnAddGroup.Size = New System.Drawing.Size(23, 22)
        Me.GBtnAddGroup.Text = "ToolStripButton1"
        '
        'GBtnRemoveGroup
        '
        Me.GBtnRemoveGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GBtnRemoveGroup.Image = CType(resources.GetObject("GBtnRemoveGroup.Image"), System.Drawing.Image)
        Me.GBtnRemoveGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GBtnRemoveGroup.Name = "GBtnRemoveGroup"
        Me.GBtnRemoveGroup.Size = New System.Drawing.Size(23, 22)
        Me.GBtnRemoveGroup.Text = "ToolStripButton2"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ToolStrip4)
        Me.Panel8.Location = New System.Drawing.Point(260, 141)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(314, 136)
        Me.Panel8.TabIndex = 10
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripSeparator4, Me.GBtnAddUser, Me.GBtnRemoveUser})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(314, 25)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripLabel4.Text = "Miembros del Grupo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'GBtnAddUser
        '
        Me.GBtnAddUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GBtnAddUser.Image = CType(resources.GetObject("GBtnAddUser.Image"), System.Drawing.Image)
        Me.GBtnAddUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GBtnAddUser.Name = "GBtnAddUser"
        Me.GBtnAddUser.Size = New System.Drawing.Size(23, 22)
        Me.GBtnAddUser.Text = "ToolStripButton1"
        '
        'GBtnRemoveUser
        '
        Me.GBtnRemoveUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GBtnRemoveUser.Image = CType(resources.GetObject("GBtnRemoveUser.Image"), System.Drawing.Image)
        Me.GBtnRemoveUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GBtnRemoveUser.Name = "GBtnRemoveUser"
        Me.GBtnRemoveUser.Size = New System.Drawing.Size(23, 22)
        Me.GBtnRemoveUser.Text = "ToolStripButton2"
        '
        'GTxtDescripcion
        '
        Me.GTxtDescripcion.Location = New System.Drawing.Point(329, 93)
        Me.GTxtDescripcion.Multiline = True
        Me.GTxtDescripcion.Name = "GTxtDescripcion"
        Me.GTxtDescripcion.Size = New System.Drawing.Size(245, 42)
        Me.GTxtDescripcion.TabIndex = 9
        '
        'GTxtNombre
        '
        Me.GTxtNombre.Location = New System.Drawing.Point(329, 67)
        Me.GTxtNombre.Name = "GTxtNombre"
        Me.GTxtNombre.Size = New System.Drawing.Size(245, 20)
        Me.GTxtNombre.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(257, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Descripcion:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(276, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Nombre:"
        '
        'GTxtUNameFilter
        '
        Me.GTxtUNameFilter.Location = New System.Drawing.Point(6, 41)
        Me.GTxtUNameFilter.Name = "GTxtUNameFilter"
        Me.GTxtUNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.GTxtUNameFilter.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(355, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Cree grupos especificos a la aplicacion, adicione usuarios como miembros"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Grupos"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel9)
        Me.TabPage3.Location = New System.Drawing.Point(23, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(757, 412)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Recursos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.RTxtDescripcion)
        Me.Panel9.Controls.Add(Me.RTxtNombre)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.RTxtUNameFilter)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(751, 406)
        Me.Panel9.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(257, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Descripcion:"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.ToolStrip6)
        Me.Panel11.Location = New System.Drawing.Point(260, 141)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(314, 136)
        Me.Panel11.TabIndex = 15
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel6, Me.ToolStripSeparator6, Me.RBtnAddGroup, Me.RBtnRemoveGroup})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(314, 25)
        Me.ToolStrip6.TabIndex = 0
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripLabel6.Text = "Grupos Asignados"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'RBtnAddGroup
        '
        Me.RBtnAddGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RBtnAddGroup.Image = CType(resources.GetObject("RBtnAddGroup.Image"), System.Drawing.Image)
        Me.RBtnAddGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RBtnAddGroup.Name = "RBtnAddGroup"
        Me.RBtnAddGroup.Size = New System.Drawing.Size(23, 22)
        Me.RBtnAddGroup.Text = "ToolStripButton1"
        '
        'RBtnRemoveGroup
        '
        Me.RBtnRemoveGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RBtnRemoveGroup.Image = CType(resources.GetObject("RBtnRemoveGroup.Image"), System.Drawing.Image)
        Me.RBtnRemoveGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RBtnRemoveGroup.Name = "RBtnRemoveGroup"
        Me.RBtnRemoveGroup.Size = New System.Drawing.Size(23, 22)
        Me.RBtnRemoveGroup.Text = "ToolStripButton2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(399, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Descripcion:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(276, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Nombre:"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.ToolStrip5)
        Me.Panel10.Location = New System.Drawing.Point(6, 67)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(245, 210)
        Me.Panel10.TabIndex = 12
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripSeparator5, Me.RBtnAddResource, Me.RBtnRemoveResource})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip5.TabIndex = 0
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel5.Text = "Recursos"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'RBtnAddResource
        '
        Me.RBtnAddResource.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RBtnAddResource.Image = CType(resources.GetObject("RBtnAddResource.Image"), System.Drawing.Image)
        Me.RBtnAddResource.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RBtnAddResource.Name = "RBtnAddResource"
        Me.RBtnAddResource.Size = New System.Drawing.Size(23, 22)
        Me.RBtnAddResource.Text = "ToolStripButton1"
        '
        'RBtnRemoveResource
        '
        Me.RBtnRemoveResource.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RBtnRemoveResource.Image = CType(resources.GetObject("RBtnRemoveResource.Image"), System.Drawing.Image)
        Me.RBtnRemoveResource.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RBtnRemoveResource.Name = "RBtnRemoveResource"
        Me.RBtnRemoveResource.Size = New System.Drawing.Size(23, 22)
        Me.RBtnRemoveResource.Text = "ToolStripButton2"
        '
        'RTxtDescripcion
        '
        Me.RTxtDescripcion.Location = New System.Drawing.Point(329, 93)
        Me.RTxtDescripcion.Multiline = True
        Me.RTxtDescripcion.Name = "RTxtDescripcion"
        Me.RTxtDescripcion.Size = New System.Drawing.Size(245, 42)
        Me.RTxtDescripcion.TabIndex = 9
        '
        'RTxtNombre
        '
        Me.RTxtNombre.Location = New System.Drawing.Point(329, 67)
        Me.RTxtNombre.Name = "RTxtNombre"
        Me.RTxtNombre.Size = New System.Drawing.Size(245, 20)
        Me.RTxtNombre.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(94, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Descripcion:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(113, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Nombre:"
        '
        'RTxtUNameFilter
        '
        Me.RTxtUNameFilter.Location = New System.Drawing.Point(6, 41)
        Me.RTxtUNameFilter.Name = "RTxtUNameFilter"
        Me.RTxtUNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.RTxtUNameFilter.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Cree recursos y adicione a grupos."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Recursos"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel12)
        Me.TabPage4.Location = New System.Drawing.Point(23, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(757, 412)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Almacenes"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Controls.Add(Me.ATxtNombre)
        Me.Panel12.Controls.Add(Me.Label20)
        Me.Panel12.Controls.Add(Me.ATxtUNameFilter)
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(751, 406)
        Me.Panel12.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.ToolStrip7)
        Me.Panel13.Location = New System.Drawing.Point(6, 67)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(245, 210)
        Me.Panel13.TabIndex = 11
        '
        'ToolStrip7
        '
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.ToolStripSeparator7})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip7.TabIndex = 0
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripLabel7.Text = "Usuarios"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.ToolStrip8)
        Me.Panel14.Location = New System.Drawing.Point(260, 93)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(314, 184)
        Me.Panel14.TabIndex = 10
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripSeparator8, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(314, 25)
        Me.ToolStrip8.TabIndex = 0
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripLabel8.Text = "Almacenes Asignados"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ABtnAddGroup"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ABtnRemoveGroup"
        '
        'ATxtNombre
        '
        Me.ATxtNombre.Location = New System.Drawing.Point(329, 67)
        Me.ATxtNombre.Name = "ATxtNombre"
        Me.ATxtNombre.Size = New System.Drawing.Size(245, 20)
        Me.ATxtNombre.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(276, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Nombre:"
        '
        'ATxtUNameFilter
        '
        Me.ATxtUNameFilter.Location = New System.Drawing.Point(5, 26)
        Me.ATxtUNameFilter.Name = "ATxtUNameFilter"
        Me.ATxtUNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.ATxtUNameFilter.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Usuarios"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ToolStrip10)
        Me.TabPage5.Controls.Add(Me.Panel15)
        Me.TabPage5.Controls.Add(Me.PTxtNombre)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.PTxtPropFilter)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Location = New System.Drawing.Point(23, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(757, 412)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Propietarios"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ToolStrip10
        '
        Me.ToolStrip10.AutoSize = False
        Me.ToolStrip10.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel10, Me.ToolStripSeparator10, Me.ToolStripButton5, Me.ToolStripButton6})
        Me.ToolStrip10.Location = New System.Drawing.Point(261, 96)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Size = New System.Drawing.Size(317, 25)
        Me.ToolStrip10.TabIndex = 21
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(110, 22)
        Me.ToolStripLabel10.Text = "Usuarios Asignados"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "PBtnAddGroup"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "PBtnRemoveGroup"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.ToolStrip9)
        Me.Panel15.Location = New System.Drawing.Point(10, 71)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(245, 210)
        Me.Panel15.TabIndex = 20
        '
        'ToolStrip9
        '
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel9, Me.ToolStripSeparator9})
        Me.ToolStrip9.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip9.TabIndex = 0
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripLabel9.Text = "Propietarios"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'PTxtNombre
        '
        Me.PTxtNombre.Location = New System.Drawing.Point(333, 71)
        Me.PTxtNombre.Name = "PTxtNombre"
        Me.PTxtNombre.ReadOnly = True
        Me.PTxtNombre.Size = New System.Drawing.Size(245, 20)
        Me.PTxtNombre.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(280, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Nombre:"
        '
        'PTxtPropFilter
        '
        Me.PTxtPropFilter.Location = New System.Drawing.Point(10, 45)
        Me.PTxtPropFilter.Name = "PTxtPropFilter"
        Me.PTxtPropFilter.Size = New System.Drawing.Size(245, 20)
        Me.PTxtPropFilter.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(322, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Adicione usuarios como miembros pertenecientes a los Propietarios"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Propietarios"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LblPathMenu)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 420)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(784, 24)
        Me.Panel5.TabIndex = 15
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
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Nombre"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Descripcion"
        Me.ColumnHeader6.Width = 160
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Nombre"
        Me.ColumnHeader7.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Descripcion"
        Me.ColumnHeader8.Width = 220
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Nombre"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Descripcion"
        Me.ColumnHeader10.Width = 160
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Nombre"
        Me.ColumnHeader11.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Descripcion"
        Me.ColumnHeader12.Width = 220
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Nombre"
        Me.ColumnHeader13.Width = 90
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Descripcion"
        Me.ColumnHeader14.Width = 220
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Nombre"
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Descripcion"
        Me.ColumnHeader16.Width = 160
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Nombre"
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Descripcion"
        Me.ColumnHeader18.Width = 160
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Nombre"
        Me.ColumnHeader19.Width = 223
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Nombre"
        Me.ColumnHeader20.Width = 223
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Nombre"
        Me.ColumnHeader21.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Descripcion"
        Me.ColumnHeader22.Width = 160
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Nombre"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Descripcion"
        Me.ColumnHeader24.Width = 160
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Nombre"
        Me.ColumnHeader35.Width = 80
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Descripcion"
        Me.ColumnHeader36.Width = 160
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Nombre"
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Descripcion"
        Me.ColumnHeader38.Width = 160
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Nombre"
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Descripcion"
        Me.ColumnHeader40.Width = 160
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Nombre"
        Me.ColumnHeader41.Width = 80
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Descripcion"
        Me.ColumnHeader42.Width = 160
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Nombre"
        Me.ColumnHeader43.Width = 80
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Descripcion"
        Me.ColumnHeader44.Width = 160
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Nombre"
        Me.ColumnHeader45.Width = 80
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Descripcion"
        Me.ColumnHeader46.Width = 160
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Nombre"
        Me.ColumnHeader47.Width = 80
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Descripcion"
        Me.ColumnHeader48.Width = 160
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Nombre"
        Me.ColumnHeader49.Width = 80
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Descripcion"
        Me.ColumnHeader50.Width = 160
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Nombre"
        Me.ColumnHeader51.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Descripcion"
        Me.ColumnHeader52.Width = 160
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Nombre"
        Me.ColumnHeader53.Width = 80
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Descripcion"
        Me.ColumnHeader54.Width = 160
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Nombre"
        Me.ColumnHeader55.Width = 80
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Descripcion"
        Me.ColumnHeader56.Width = 160
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Nombre"
        Me.ColumnHeader57.Width = 80
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Descripcion"
        Me.ColumnHeader58.Width = 160
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Nombre"
        Me.ColumnHeader59.Width = 90
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Descripcion"
        Me.ColumnHeader60.Width = 220
        '
        'SecurityForm_
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "SecurityForm_"
        Me.Text = "SecurityForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PnlUserMain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.UPanelGruposAsignados.ResumeLayout(False)
        Me.UPanelGruposAsignados.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PnlUserRight1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.PnlUserLeft.ResumeLayout(False)
        Me.PnlUserLeft.PerformLayout()
        Me.UPanelUsuarios.ResumeLayout(False)
        Me.UPanelUsuarios.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
