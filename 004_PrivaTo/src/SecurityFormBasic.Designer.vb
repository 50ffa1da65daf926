<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecurityFormBasic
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecurityFormBasic))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.TabPageUsers = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PnlUserRight2 = New System.Windows.Forms.Panel()
        Me.PnlUsersGroups = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsUserGroups = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsUserGroupsNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsUserGroupDelete = New System.Windows.Forms.ToolStripButton()
        Me.PnlUserRight1 = New System.Windows.Forms.Panel()
        Me.GrpDataUser = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUserName = New System.Windows.Forms.Label()
        Me.LblUserPassword = New System.Windows.Forms.Label()
        Me.LblUserDescription = New System.Windows.Forms.Label()
        Me.TxtUserDescription = New System.Windows.Forms.TextBox()
        Me.TxtUserPassword = New System.Windows.Forms.TextBox()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.PnlUserLeft = New System.Windows.Forms.Panel()
        Me.PnlUsers = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TlsUser = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsUserNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsUserDelete = New System.Windows.Forms.ToolStripButton()
        Me.TxtUserNameFilter = New System.Windows.Forms.TextBox()
        Me.LbUserSubtitle = New System.Windows.Forms.Label()
        Me.TabPageDepots = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlDepotsRight2 = New System.Windows.Forms.Panel()
        Me.PnlDepotsMemebers = New System.Windows.Forms.Panel()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.TlsDepotMembers = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsDepotMembersNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsDepotMembersDelete = New System.Windows.Forms.ToolStripButton()
        Me.PnlDepotsLeft = New System.Windows.Forms.Panel()
        Me.TxtDepotsNameFilter = New System.Windows.Forms.TextBox()
        Me.PnlDepots = New System.Windows.Forms.Panel()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.TlsDepots = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.LbDepotSubtitle = New System.Windows.Forms.Label()
        Me.TabPageOwners = New System.Windows.Forms.TabPage()
        Me.PnlOwnersRight2 = New System.Windows.Forms.Panel()
        Me.PnlOwnersMemebers = New System.Windows.Forms.Panel()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.TlsOwnerMembers = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsOwnerMembersNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsOwnerMembersDelete = New System.Windows.Forms.ToolStripButton()
        Me.PnlOwnersLeft = New System.Windows.Forms.Panel()
        Me.PnlOwners = New System.Windows.Forms.Panel()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.TlsOwners = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TxtOnwersNameFilter = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LbOwnerSubtitle = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswUserGroups = New PrivaTo.MyListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswUsers = New PrivaTo.MyListView()
        Me.CHUsersNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHUsersDescripcion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswDepotMembers = New PrivaTo.MyListView()
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswDepots = New PrivaTo.MyListView()
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswOwnersMembers = New PrivaTo.MyListView()
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LswOwners = New PrivaTo.MyListView()
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabPageUsers.SuspendLayout()
        Me.PnlUserRight2.SuspendLayout()
        Me.PnlUsersGroups.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PnlUserRight1.SuspendLayout()
        Me.GrpDataUser.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlUserLeft.SuspendLayout()
        Me.PnlUsers.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPageDepots.SuspendLayout()
        Me.PnlDepotsRight2.SuspendLayout()
        Me.PnlDepotsMemebers.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.PnlDepotsLeft.SuspendLayout()
        Me.PnlDepots.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.TabPageOwners.SuspendLayout()
        Me.PnlOwnersRight2.SuspendLayout()
        Me.PnlOwnersMemebers.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.PnlOwnersLeft.SuspendLayout()
        Me.PnlOwners.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(784, 512)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TabMain)
        Me.GroupBox1.Controls.Add(Me.Panel16)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox1.Size = New System.Drawing.Size(768, 496)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TabMain
        '
        Me.TabMain.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabMain.Controls.Add(Me.TabPageUsers)
        Me.TabMain.Controls.Add(Me.TabPageDepots)
        Me.TabMain.Controls.Add(Me.TabPageOwners)
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(5, 49)
        Me.TabMain.Multiline = True
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(758, 418)
        Me.TabMain.TabIndex = 5
        '
        'TabPageUsers
        '
        Me.TabPageUsers.Controls.Add(Me.Panel5)
        Me.TabPageUsers.Controls.Add(Me.PnlUserRight2)
        Me.TabPageUsers.Controls.Add(Me.PnlUserRight1)
        Me.TabPageUsers.Controls.Add(Me.PnlUserLeft)
        Me.TabPageUsers.Controls.Add(Me.LbUserSubtitle)
        Me.TabPageUsers.Location = New System.Drawing.Point(23, 4)
        Me.TabPageUsers.Name = "TabPageUsers"
        Me.TabPageUsers.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUsers.Size = New System.Drawing.Size(731, 410)
        Me.TabPageUsers.TabIndex = 0
        Me.TabPageUsers.Text = "Users"
        Me.TabPageUsers.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(101, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(67, 21)
        Me.Panel5.TabIndex = 19
        '
        'PnlUserRight2
        '
        Me.PnlUserRight2.Controls.Add(Me.PnlUsersGroups)
        Me.PnlUserRight2.Location = New System.Drawing.Point(321, 202)
        Me.PnlUserRight2.Name = "PnlUserRight2"
        Me.PnlUserRight2.Size = New System.Drawing.Size(393, 187)
        Me.PnlUserRight2.TabIndex = 18
        '
        'PnlUsersGroups
        '
        Me.PnlUsersGroups.Controls.Add(Me.LswUserGroups)
        Me.PnlUsersGroups.Controls.Add(Me.ToolStrip1)
        Me.PnlUsersGroups.Location = New System.Drawing.Point(11, 8)
        Me.PnlUsersGroups.Name = "PnlUsersGroups"
        Me.PnlUsersGroups.Size = New System.Drawing.Size(370, 171)
        Me.PnlUsersGroups.TabIndex = 10
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsUserGroups, Me.ToolStripSeparator2, Me.TlsUserGroupsNew, Me.TlsUserGroupDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(370, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsUserGroups
        '
        Me.TlsUserGroups.Name = "TlsUserGroups"
        Me.TlsUserGroups.Size = New System.Drawing.Size(105, 22)
        Me.TlsUserGroups.Text = "Groups Associated"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TlsUserGroupsNew
        '
        Me.TlsUserGroupsNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsUserGroupsNew.Image = CType(resources.GetObject("TlsUserGroupsNew.Image"), System.Drawing.Image)
        Me.TlsUserGroupsNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsUserGroupsNew.Name = "TlsUserGroupsNew"
        Me.TlsUserGroupsNew.Size = New System.Drawing.Size(23, 22)
        Me.TlsUserGroupsNew.Text = "ToolStripButton1"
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
        Me.PnlUserRight1.Controls.Add(Me.GrpDataUser)
        Me.PnlUserRight1.Location = New System.Drawing.Point(321, 49)
        Me.PnlUserRight1.Name = "PnlUserRight1"
        Me.PnlUserRight1.Size = New System.Drawing.Size(393, 153)
        Me.PnlUserRight1.TabIndex = 17
        '
        'GrpDataUser
        '
        Me.GrpDataUser.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpDataUser.Location = New System.Drawing.Point(11, 3)
        Me.GrpDataUser.Name = "GrpDataUser"
        Me.GrpDataUser.Size = New System.Drawing.Size(370, 134)
        Me.GrpDataUser.TabIndex = 0
        Me.GrpDataUser.TabStop = False
        Me.GrpDataUser.Text = "Data User"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserPassword, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserDescription, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUserDescription, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUserPassword, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUserName, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(26, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(330, 109)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblUserName
        '
        Me.LblUserName.AutoSize = True
        Me.LblUserName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUserName.Location = New System.Drawing.Point(102, 0)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(35, 28)
        Me.LblUserName.TabIndex = 4
        Me.LblUserName.Text = "Name"
        Me.LblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUserPassword
        '
        Me.LblUserPassword.AutoSize = True
        Me.LblUserPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUserPassword.Location = New System.Drawing.Point(84, 28)
        Me.LblUserPassword.Name = "LblUserPassword"
        Me.LblUserPassword.Size = New System.Drawing.Size(53, 28)
        Me.LblUserPassword.TabIndex = 5
        Me.LblUserPassword.Text = "Password"
        Me.LblUserPassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUserDescription
        '
        Me.LblUserDescription.AutoSize = True
        Me.LblUserDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUserDescription.Location = New System.Drawing.Point(77, 56)
        Me.LblUserDescription.Name = "LblUserDescription"
        Me.LblUserDescription.Size = New System.Drawing.Size(60, 53)
        Me.LblUserDescription.TabIndex = 6
        Me.LblUserDescription.Text = "Description"
        Me.LblUserDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtUserDescription
        '
        Me.TxtUserDescription.Location = New System.Drawing.Point(143, 59)
        Me.TxtUserDescription.MaxLength = 128
        Me.TxtUserDescription.Multiline = True
        Me.TxtUserDescription.Name = "TxtUserDescription"
        Me.TxtUserDescription.Size = New System.Drawing.Size(173, 42)
        Me.TxtUserDescription.TabIndex = 9
        '
        'TxtUserPassword
        '
        Me.TxtUserPassword.Location = New System.Drawing.Point(143, 31)
        Me.TxtUserPassword.MaxLength = 128
        Me.TxtUserPassword.Name = "TxtUserPassword"
        Me.TxtUserPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUserPassword.Size = New System.Drawing.Size(173, 20)
        Me.TxtUserPassword.TabIndex = 8
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(143, 3)
        Me.TxtUserName.MaxLength = 32
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(173, 20)
        Me.TxtUserName.TabIndex = 7
        '
        'PnlUserLeft
        '
        Me.PnlUserLeft.BackColor = System.Drawing.Color.IndianRed
        Me.PnlUserLeft.Controls.Add(Me.PnlUsers)
        Me.PnlUserLeft.Controls.Add(Me.TxtUserNameFilter)
        Me.PnlUserLeft.Location = New System.Drawing.Point(43, 49)
        Me.PnlUserLeft.Name = "PnlUserLeft"
        Me.PnlUserLeft.Size = New System.Drawing.Size(278, 340)
        Me.PnlUserLeft.TabIndex = 16
        '
        'PnlUsers
        '
        Me.PnlUsers.Controls.Add(Me.LswUsers)
        Me.PnlUsers.Controls.Add(Me.ToolStrip2)
        Me.PnlUsers.Location = New System.Drawing.Point(18, 45)
        Me.PnlUsers.Name = "PnlUsers"
        Me.PnlUsers.Size = New System.Drawing.Size(245, 280)
        Me.PnlUsers.TabIndex = 11
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsUser, Me.ToolStripSeparator1, Me.TlsUserNew, Me.TlsUserDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip2.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip2.TabIndex = 6
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TlsUser
        '
        Me.TlsUser.Name = "TlsUser"
        Me.TlsUser.Size = New System.Drawing.Size(30, 22)
        Me.TlsUser.Text = "User"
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
        'TxtUserNameFilter
        '
        Me.TxtUserNameFilter.Location = New System.Drawing.Point(18, 19)
        Me.TxtUserNameFilter.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtUserNameFilter.MaxLength = 32
        Me.TxtUserNameFilter.Name = "TxtUserNameFilter"
        Me.TxtUserNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.TxtUserNameFilter.TabIndex = 5
        '
        'LbUserSubtitle
        '
        Me.LbUserSubtitle.AutoSize = True
        Me.LbUserSubtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUserSubtitle.Location = New System.Drawing.Point(17, 22)
        Me.LbUserSubtitle.Name = "LbUserSubtitle"
        Me.LbUserSubtitle.Size = New System.Drawing.Size(39, 13)
        Me.LbUserSubtitle.TabIndex = 15
        Me.LbUserSubtitle.Text = "Users"
        '
        'TabPageDepots
        '
        Me.TabPageDepots.Controls.Add(Me.Label1)
        Me.TabPageDepots.Controls.Add(Me.PnlDepotsRight2)
        Me.TabPageDepots.Controls.Add(Me.PnlDepotsLeft)
        Me.TabPageDepots.Controls.Add(Me.LbDepotSubtitle)
        Me.TabPageDepots.Location = New System.Drawing.Point(23, 4)
        Me.TabPageDepots.Name = "TabPageDepots"
        Me.TabPageDepots.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDepots.Size = New System.Drawing.Size(731, 410)
        Me.TabPageDepots.TabIndex = 3
        Me.TabPageDepots.Text = "Depots"
        Me.TabPageDepots.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(135, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Adicione usuarios como miembros pertenecientes al almacén."
        Me.Label1.Visible = False
        '
        'PnlDepotsRight2
        '
        Me.PnlDepotsRight2.BackColor = System.Drawing.Color.Transparent
        Me.PnlDepotsRight2.Controls.Add(Me.PnlDepotsMemebers)
        Me.PnlDepotsRight2.Location = New System.Drawing.Point(321, 49)
        Me.PnlDepotsRight2.Name = "PnlDepotsRight2"
        Me.PnlDepotsRight2.Size = New System.Drawing.Size(393, 340)
        Me.PnlDepotsRight2.TabIndex = 16
        '
        'PnlDepotsMemebers
        '
        Me.PnlDepotsMemebers.Controls.Add(Me.LswDepotMembers)
        Me.PnlDepotsMemebers.Controls.Add(Me.ToolStrip7)
        Me.PnlDepotsMemebers.Location = New System.Drawing.Point(11, 8)
        Me.PnlDepotsMemebers.Name = "PnlDepotsMemebers"
        Me.PnlDepotsMemebers.Size = New System.Drawing.Size(370, 317)
        Me.PnlDepotsMemebers.TabIndex = 11
        '
        'ToolStrip7
        '
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDepotMembers, Me.ToolStripSeparator7, Me.TlsDepotMembersNew, Me.TlsDepotMembersDelete})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(370, 25)
        Me.ToolStrip7.TabIndex = 0
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'TlsDepotMembers
        '
        Me.TlsDepotMembers.Name = "TlsDepotMembers"
        Me.TlsDepotMembers.Size = New System.Drawing.Size(92, 22)
        Me.TlsDepotMembers.Text = "Depot Members"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'TlsDepotMembersNew
        '
        Me.TlsDepotMembersNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsDepotMembersNew.Image = CType(resources.GetObject("TlsDepotMembersNew.Image"), System.Drawing.Image)
        Me.TlsDepotMembersNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDepotMembersNew.Name = "TlsDepotMembersNew"
        Me.TlsDepotMembersNew.Size = New System.Drawing.Size(23, 22)
        Me.TlsDepotMembersNew.Text = "ABtnAddGroup"
        '
        'TlsDepotMembersDelete
        '
        Me.TlsDepotMembersDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsDepotMembersDelete.Image = CType(resources.GetObject("TlsDepotMembersDelete.Image"), System.Drawing.Image)
        Me.TlsDepotMembersDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDepotMembersDelete.Name = "TlsDepotMembersDelete"
        Me.TlsDepotMembersDelete.Size = New System.Drawing.Size(23, 22)
        Me.TlsDepotMembersDelete.Text = "ABtnRemoveGroup"
        '
        'PnlDepotsLeft
        '
        Me.PnlDepotsLeft.BackColor = System.Drawing.Color.IndianRed
        Me.PnlDepotsLeft.Controls.Add(Me.TxtDepotsNameFilter)
        Me.PnlDepotsLeft.Controls.Add(Me.PnlDepots)
        Me.PnlDepotsLeft.Location = New System.Drawing.Point(43, 49)
        Me.PnlDepotsLeft.Name = "PnlDepotsLeft"
        Me.PnlDepotsLeft.Size = New System.Drawing.Size(278, 340)
        Me.PnlDepotsLeft.TabIndex = 15
        '
        'TxtDepotsNameFilter
        '
        Me.TxtDepotsNameFilter.Location = New System.Drawing.Point(18, 19)
        Me.TxtDepotsNameFilter.Name = "TxtDepotsNameFilter"
        Me.TxtDepotsNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.TxtDepotsNameFilter.TabIndex = 2
        '
        'PnlDepots
        '
        Me.PnlDepots.Controls.Add(Me.LswDepots)
        Me.PnlDepots.Controls.Add(Me.ToolStrip8)
        Me.PnlDepots.Location = New System.Drawing.Point(18, 45)
        Me.PnlDepots.Name = "PnlDepots"
        Me.PnlDepots.Size = New System.Drawing.Size(245, 280)
        Me.PnlDepots.TabIndex = 10
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDepots, Me.ToolStripSeparator8})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip8.TabIndex = 0
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'TlsDepots
        '
        Me.TlsDepots.Name = "TlsDepots"
        Me.TlsDepots.Size = New System.Drawing.Size(44, 22)
        Me.TlsDepots.Text = "Depots"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'LbDepotSubtitle
        '
        Me.LbDepotSubtitle.AutoSize = True
        Me.LbDepotSubtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDepotSubtitle.Location = New System.Drawing.Point(17, 22)
        Me.LbDepotSubtitle.Name = "LbDepotSubtitle"
        Me.LbDepotSubtitle.Size = New System.Drawing.Size(47, 13)
        Me.LbDepotSubtitle.TabIndex = 14
        Me.LbDepotSubtitle.Text = "Depots"
        '
        'TabPageOwners
        '
        Me.TabPageOwners.Controls.Add(Me.PnlOwnersRight2)
        Me.TabPageOwners.Controls.Add(Me.PnlOwnersLeft)
        Me.TabPageOwners.Controls.Add(Me.Label21)
        Me.TabPageOwners.Controls.Add(Me.LbOwnerSubtitle)
        Me.TabPageOwners.Location = New System.Drawing.Point(23, 4)
        Me.TabPageOwners.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageOwners.Name = "TabPageOwners"
        Me.TabPageOwners.Size = New System.Drawing.Size(731, 410)
        Me.TabPageOwners.TabIndex = 4
        Me.TabPageOwners.Text = "Owners"
        Me.TabPageOwners.UseVisualStyleBackColor = True
        '
        'PnlOwnersRight2
        '
        Me.PnlOwnersRight2.Controls.Add(Me.PnlOwnersMemebers)
        Me.PnlOwnersRight2.Location = New System.Drawing.Point(321, 49)
        Me.PnlOwnersRight2.Name = "PnlOwnersRight2"
        Me.PnlOwnersRight2.Size = New System.Drawing.Size(393, 340)
        Me.PnlOwnersRight2.TabIndex = 25
        '
        'PnlOwnersMemebers
        '
        Me.PnlOwnersMemebers.Controls.Add(Me.LswOwnersMembers)
        Me.PnlOwnersMemebers.Controls.Add(Me.ToolStrip10)
        Me.PnlOwnersMemebers.Location = New System.Drawing.Point(11, 8)
        Me.PnlOwnersMemebers.Name = "PnlOwnersMemebers"
        Me.PnlOwnersMemebers.Size = New System.Drawing.Size(370, 317)
        Me.PnlOwnersMemebers.TabIndex = 24
        '
        'ToolStrip10
        '
        Me.ToolStrip10.AutoSize = False
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsOwnerMembers, Me.ToolStripSeparator10, Me.TlsOwnerMembersNew, Me.TlsOwnerMembersDelete})
        Me.ToolStrip10.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Size = New System.Drawing.Size(370, 25)
        Me.ToolStrip10.TabIndex = 21
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'TlsOwnerMembers
        '
        Me.TlsOwnerMembers.Name = "TlsOwnerMembers"
        Me.TlsOwnerMembers.Size = New System.Drawing.Size(95, 22)
        Me.TlsOwnerMembers.Text = "Owner Members"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'TlsOwnerMembersNew
        '
        Me.TlsOwnerMembersNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsOwnerMembersNew.Image = CType(resources.GetObject("TlsOwnerMembersNew.Image"), System.Drawing.Image)
        Me.TlsOwnerMembersNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsOwnerMembersNew.Name = "TlsOwnerMembersNew"
        Me.TlsOwnerMembersNew.Size = New System.Drawing.Size(23, 22)
        Me.TlsOwnerMembersNew.Text = "PBtnAddGroup"
        '
        'TlsOwnerMembersDelete
        '
        Me.TlsOwnerMembersDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlsOwnerMembersDelete.Image = CType(resources.GetObject("TlsOwnerMembersDelete.Image"), System.Drawing.Image)
        Me.TlsOwnerMembersDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsOwnerMembersDelete.Name = "TlsOwnerMembersDelete"
        Me.TlsOwnerMembersDelete.Size = New System.Drawing.Size(23, 22)
        Me.TlsOwnerMembersDelete.Text = "PBtnRemoveGroup"
        '
        'PnlOwnersLeft
        '
        Me.PnlOwnersLeft.BackColor = System.Drawing.Color.IndianRed
        Me.PnlOwnersLeft.Controls.Add(Me.PnlOwners)
        Me.PnlOwnersLeft.Controls.Add(Me.TxtOnwersNameFilter)
        Me.PnlOwnersLeft.Location = New System.Drawing.Point(43, 49)
        Me.PnlOwnersLeft.Name = "PnlOwnersLeft"
        Me.PnlOwnersLeft.Size = New System.Drawing.Size(278, 340)
        Me.PnlOwnersLeft.TabIndex = 23
        '
        'PnlOwners
        '
        Me.PnlOwners.Controls.Add(Me.LswOwners)
        Me.PnlOwners.Controls.Add(Me.ToolStrip9)
        Me.PnlOwners.Location = New System.Drawing.Point(18, 45)
        Me.PnlOwners.Name = "PnlOwners"
        Me.PnlOwners.Size = New System.Drawing.Size(245, 280)
        Me.PnlOwners.TabIndex = 20
        '
        'ToolStrip9
        '
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsOwners, Me.ToolStripSeparator9})
        Me.ToolStrip9.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(245, 25)
        Me.ToolStrip9.TabIndex = 0
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'TlsOwners
        '
        Me.TlsOwners.Name = "TlsOwners"
        Me.TlsOwners.Size = New System.Drawing.Size(47, 22)
        Me.TlsOwners.Text = "Owners"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'TxtOnwersNameFilter
        '
        Me.TxtOnwersNameFilter.Location = New System.Drawing.Point(18, 19)
        Me.TxtOnwersNameFilter.Name = "TxtOnwersNameFilter"
        Me.TxtOnwersNameFilter.Size = New System.Drawing.Size(245, 20)
        Me.TxtOnwersNameFilter.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(119, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(322, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Adicione usuarios como miembros pertenecientes a los Propietarios"
        Me.Label21.Visible = False
        '
        'LbOwnerSubtitle
        '
        Me.LbOwnerSubtitle.AutoSize = True
        Me.LbOwnerSubtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOwnerSubtitle.Location = New System.Drawing.Point(17, 22)
        Me.LbOwnerSubtitle.Name = "LbOwnerSubtitle"
        Me.LbOwnerSubtitle.Size = New System.Drawing.Size(49, 13)
        Me.LbOwnerSubtitle.TabIndex = 12
        Me.LbOwnerSubtitle.Text = "Owners"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.LblPathMenu)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(5, 467)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(758, 24)
        Me.Panel16.TabIndex = 24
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
        Me.Panel3.Controls.Add(Me.LblTitle)
        Me.Panel3.Controls.Add(Me.BtnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(758, 31)
        Me.Panel3.TabIndex = 3
        '
        'LblTitle
        '
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Black
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(323, 31)
        Me.LblTitle.TabIndex = 4
        Me.LblTitle.Text = "Title"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(676, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 31)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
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
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Descripcion"
        Me.ColumnHeader12.Width = 160
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Nombre"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Descripcion"
        Me.ColumnHeader14.Width = 160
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
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Descripcion"
        Me.ColumnHeader20.Width = 160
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
        'LswUserGroups
        '
        Me.LswUserGroups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LswUserGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswUserGroups.FullRowSelect = True
        Me.LswUserGroups.GridLines = True
        Me.LswUserGroups.HideSelection = False
        Me.LswUserGroups.Location = New System.Drawing.Point(0, 25)
        Me.LswUserGroups.MultiSelect = False
        Me.LswUserGroups.Name = "LswUserGroups"
        Me.LswUserGroups.Size = New System.Drawing.Size(370, 146)
        Me.LswUserGroups.TabIndex = 2
        Me.LswUserGroups.UseCompatibleStateImageBehavior = False
        Me.LswUserGroups.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Description"
        Me.ColumnHeader4.Width = 280
        '
        'LswUsers
        '
        Me.LswUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHUsersNombre, Me.CHUsersDescripcion})
        Me.LswUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswUsers.FullRowSelect = True
        Me.LswUsers.GridLines = True
        Me.LswUsers.HideSelection = False
        Me.LswUsers.Location = New System.Drawing.Point(0, 25)
        Me.LswUsers.MultiSelect = False
        Me.LswUsers.Name = "LswUsers"
        Me.LswUsers.Size = New System.Drawing.Size(245, 255)
        Me.LswUsers.TabIndex = 4
        Me.LswUsers.UseCompatibleStateImageBehavior = False
        Me.LswUsers.View = System.Windows.Forms.View.Details
        '
        'CHUsersNombre
        '
        Me.CHUsersNombre.Text = "Name"
        Me.CHUsersNombre.Width = 80
        '
        'CHUsersDescripcion
        '
        Me.CHUsersDescripcion.Text = "Description"
        Me.CHUsersDescripcion.Width = 160
        '
        'LswDepotMembers
        '
        Me.LswDepotMembers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30})
        Me.LswDepotMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswDepotMembers.FullRowSelect = True
        Me.LswDepotMembers.GridLines = True
        Me.LswDepotMembers.HideSelection = False
        Me.LswDepotMembers.Location = New System.Drawing.Point(0, 25)
        Me.LswDepotMembers.MultiSelect = False
        Me.LswDepotMembers.Name = "LswDepotMembers"
        Me.LswDepotMembers.Size = New System.Drawing.Size(370, 292)
        Me.LswDepotMembers.TabIndex = 4
        Me.LswDepotMembers.UseCompatibleStateImageBehavior = False
        Me.LswDepotMembers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Name"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Description"
        Me.ColumnHeader30.Width = 280
        '
        'LswDepots
        '
        Me.LswDepots.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader31})
        Me.LswDepots.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswDepots.FullRowSelect = True
        Me.LswDepots.GridLines = True
        Me.LswDepots.HideSelection = False
        Me.LswDepots.Location = New System.Drawing.Point(0, 25)
        Me.LswDepots.MultiSelect = False
        Me.LswDepots.Name = "LswDepots"
        Me.LswDepots.Size = New System.Drawing.Size(245, 255)
        Me.LswDepots.TabIndex = 2
        Me.LswDepots.UseCompatibleStateImageBehavior = False
        Me.LswDepots.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Name"
        Me.ColumnHeader31.Width = 232
        '
        'LswOwnersMembers
        '
        Me.LswOwnersMembers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader33})
        Me.LswOwnersMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswOwnersMembers.FullRowSelect = True
        Me.LswOwnersMembers.GridLines = True
        Me.LswOwnersMembers.HideSelection = False
        Me.LswOwnersMembers.Location = New System.Drawing.Point(0, 25)
        Me.LswOwnersMembers.MultiSelect = False
        Me.LswOwnersMembers.Name = "LswOwnersMembers"
        Me.LswOwnersMembers.Size = New System.Drawing.Size(370, 292)
        Me.LswOwnersMembers.TabIndex = 22
        Me.LswOwnersMembers.UseCompatibleStateImageBehavior = False
        Me.LswOwnersMembers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Name"
        Me.ColumnHeader34.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Description"
        Me.ColumnHeader33.Width = 280
        '
        'LswOwners
        '
        Me.LswOwners.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32})
        Me.LswOwners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LswOwners.FullRowSelect = True
        Me.LswOwners.GridLines = True
        Me.LswOwners.HideSelection = False
        Me.LswOwners.Location = New System.Drawing.Point(0, 25)
        Me.LswOwners.MultiSelect = False
        Me.LswOwners.Name = "LswOwners"
        Me.LswOwners.Size = New System.Drawing.Size(245, 255)
        Me.LswOwners.TabIndex = 4
        Me.LswOwners.UseCompatibleStateImageBehavior = False
        Me.LswOwners.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Name"
        Me.ColumnHeader32.Width = 229
        '
        'SecurityFormBasic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SecurityFormBasic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Secure"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.TabPageUsers.ResumeLayout(False)
        Me.TabPageUsers.PerformLayout()
        Me.PnlUserRight2.ResumeLayout(False)
        Me.PnlUsersGroups.ResumeLayout(False)
        Me.PnlUsersGroups.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PnlUserRight1.ResumeLayout(False)
        Me.GrpDataUser.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlUserLeft.ResumeLayout(False)
        Me.PnlUserLeft.PerformLayout()
        Me.PnlUsers.ResumeLayout(False)
        Me.PnlUsers.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPageDepots.ResumeLayout(False)
        Me.TabPageDepots.PerformLayout()
        Me.PnlDepotsRight2.ResumeLayout(False)
        Me.PnlDepotsMemebers.ResumeLayout(False)
        Me.PnlDepotsMemebers.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.PnlDepotsLeft.ResumeLayout(False)
        Me.PnlDepotsLeft.PerformLayout()
        Me.PnlDepots.ResumeLayout(False)
        Me.PnlDepots.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.TabPageOwners.ResumeLayout(False)
        Me.TabPageOwners.PerformLayout()
        Me.PnlOwnersRight2.ResumeLayout(False)
        Me.PnlOwnersMemebers.ResumeLayout(False)
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.PnlOwnersLeft.ResumeLayout(False)
        Me.PnlOwnersLeft.PerformLayout()
        Me.PnlOwners.ResumeLayout(False)
        Me.PnlOwners.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPageUsers As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPageDepots As System.Windows.Forms.TabPage
    Friend WithEvents TabPageOwners As System.Windows.Forms.TabPage
    Friend WithEvents PnlOwners As System.Windows.Forms.Panel
    Friend WithEvents LswOwners As PrivaTo.MyListView
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip9 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsOwners As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtOnwersNameFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LbOwnerSubtitle As System.Windows.Forms.Label
    Friend WithEvents LswOwnersMembers As PrivaTo.MyListView
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip10 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsOwnerMembers As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsOwnerMembersNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsOwnerMembersDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PnlOwnersLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlDepotsRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlDepotsMemebers As System.Windows.Forms.Panel
    Friend WithEvents LswDepotMembers As PrivaTo.MyListView
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsDepotMembers As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsDepotMembersNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsDepotMembersDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents PnlDepotsLeft As System.Windows.Forms.Panel
    Friend WithEvents TxtDepotsNameFilter As System.Windows.Forms.TextBox
    Friend WithEvents PnlDepots As System.Windows.Forms.Panel
    Friend WithEvents LswDepots As PrivaTo.MyListView
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsDepots As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LbDepotSubtitle As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlUserRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlUsersGroups As System.Windows.Forms.Panel
    Friend WithEvents LswUserGroups As PrivaTo.MyListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsUserGroups As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsUserGroupsNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsUserGroupDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents PnlUserRight1 As System.Windows.Forms.Panel
    Friend WithEvents GrpDataUser As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents LblUserPassword As System.Windows.Forms.Label
    Friend WithEvents LblUserDescription As System.Windows.Forms.Label
    Friend WithEvents TxtUserDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents PnlUserLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlUsers As System.Windows.Forms.Panel
    Friend WithEvents LswUsers As PrivaTo.MyListView
    Friend WithEvents CHUsersNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHUsersDescripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsUser As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsUserNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsUserDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtUserNameFilter As System.Windows.Forms.TextBox
    Friend WithEvents LbUserSubtitle As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PnlOwnersRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlOwnersMemebers As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
End Class
