<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtStoresForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtStoresForm_Mod))
        Me.GrpLocation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.CmbDepartment = New System.Windows.Forms.ComboBox()
        Me.LblCountry = New System.Windows.Forms.Label()
        Me.CmbCountry = New System.Windows.Forms.ComboBox()
        Me.LblDepartment = New System.Windows.Forms.Label()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.TxtPhone2 = New System.Windows.Forms.TextBox()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.TxtContact = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.LblContact = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpData = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStrategies = New System.Windows.Forms.Label()
        Me.TxtCode2 = New System.Windows.Forms.TextBox()
        Me.LblCode2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.LblPhone1 = New System.Windows.Forms.Label()
        Me.TxtPhone1 = New System.Windows.Forms.TextBox()
        Me.LblEmail = New System.Windows.Forms.Label()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.LblPhone2 = New System.Windows.Forms.Label()
        Me.LblEan13 = New System.Windows.Forms.Label()
        Me.TxtEan13 = New System.Windows.Forms.TextBox()
        Me.CmbStrategies = New System.Windows.Forms.ComboBox()
        Me.GrpLocation.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpData.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpLocation
        '
        Me.GrpLocation.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpLocation.Location = New System.Drawing.Point(12, 44)
        Me.GrpLocation.Name = "GrpLocation"
        Me.GrpLocation.Size = New System.Drawing.Size(338, 175)
        Me.GrpLocation.TabIndex = 4
        Me.GrpLocation.TabStop = False
        Me.GrpLocation.Text = "Geography Location"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 183.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CmbCity, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbDepartment, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCountry, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbCountry, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDepartment, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCity, 0, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 46)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(323, 84)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'CmbCity
        '
        Me.CmbCity.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCity.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.Location = New System.Drawing.Point(143, 59)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(174, 21)
        Me.CmbCity.TabIndex = 3
        '
        'CmbDepartment
        '
        Me.CmbDepartment.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepartment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbDepartment.FormattingEnabled = True
        Me.CmbDepartment.Location = New System.Drawing.Point(143, 31)
        Me.CmbDepartment.Name = "CmbDepartment"
        Me.CmbDepartment.Size = New System.Drawing.Size(174, 21)
        Me.CmbDepartment.TabIndex = 2
        '
        'LblCountry
        '
        Me.LblCountry.AutoSize = True
        Me.LblCountry.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCountry.Location = New System.Drawing.Point(77, 0)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(60, 28)
        Me.LblCountry.TabIndex = 12
        Me.LblCountry.Text = "COUNTRY"
        Me.LblCountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbCountry
        '
        Me.CmbCountry.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCountry.FormattingEnabled = True
        Me.CmbCountry.Location = New System.Drawing.Point(143, 3)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Size = New System.Drawing.Size(174, 21)
        Me.CmbCountry.TabIndex = 1
        '
        'LblDepartment
        '
        Me.LblDepartment.AutoSize = True
        Me.LblDepartment.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepartment.Location = New System.Drawing.Point(55, 28)
        Me.LblDepartment.Name = "LblDepartment"
        Me.LblDepartment.Size = New System.Drawing.Size(82, 28)
        Me.LblDepartment.TabIndex = 10
        Me.LblDepartment.Text = "DEPARTMENT"
        Me.LblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCity.Location = New System.Drawing.Point(106, 56)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(31, 28)
        Me.LblCity.TabIndex = 13
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPhone2
        '
        Me.TxtPhone2.Location = New System.Drawing.Point(343, 143)
        Me.TxtPhone2.MaxLength = 32
        Me.TxtPhone2.Name = "TxtPhone2"
        Me.TxtPhone2.Size = New System.Drawing.Size(141, 20)
        Me.TxtPhone2.TabIndex = 7
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(103, 171)
        Me.TxtEmail.MaxLength = 128
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(134, 20)
        Me.TxtEmail.TabIndex = 8
        '
        'TxtAddress
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtAddress, 3)
        Me.TxtAddress.Location = New System.Drawing.Point(103, 87)
        Me.TxtAddress.MaxLength = 128
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(381, 20)
        Me.TxtAddress.TabIndex = 3
        '
        'TxtContact
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtContact, 3)
        Me.TxtContact.Location = New System.Drawing.Point(103, 59)
        Me.TxtContact.MaxLength = 128
        Me.TxtContact.Name = "TxtContact"
        Me.TxtContact.Size = New System.Drawing.Size(381, 20)
        Me.TxtContact.TabIndex = 2
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtName, 3)
        Me.TxtName.Location = New System.Drawing.Point(103, 31)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(381, 20)
        Me.TxtName.TabIndex = 1
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(59, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 14
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(567, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(867, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(867, 38)
        Me.PnlHeader.TabIndex = 18
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 319)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(867, 24)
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
        'LblContact
        '
        Me.LblContact.AutoSize = True
        Me.LblContact.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblContact.Location = New System.Drawing.Point(39, 56)
        Me.LblContact.Name = "LblContact"
        Me.LblContact.Size = New System.Drawing.Size(58, 28)
        Me.LblContact.TabIndex = 15
        Me.LblContact.Text = "CONTACT"
        Me.LblContact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpData)
        Me.PnlBody.Controls.Add(Me.GrpLocation)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(867, 343)
        Me.PnlBody.TabIndex = 19
        '
        'GrpData
        '
        Me.GrpData.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpData.Location = New System.Drawing.Point(356, 44)
        Me.GrpData.Name = "GrpData"
        Me.GrpData.Size = New System.Drawing.Size(500, 256)
        Me.GrpData.TabIndex = 5
        Me.GrpData.TabStop = False
        Me.GrpData.Text = "Contact Data"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblStrategies, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCode2, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCode2, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCustomerValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCustomer, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtAddress, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtContact, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblContact, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblAddress, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblPhone1, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPhone1, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtEmail, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.LblEmail, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.LblCode, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCode, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPhone2, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblPhone2, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblEan13, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtEan13, 3, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbStrategies, 1, 7)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 9
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(487, 230)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblStrategies
        '
        Me.LblStrategies.AutoSize = True
        Me.LblStrategies.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStrategies.Location = New System.Drawing.Point(22, 196)
        Me.LblStrategies.Name = "LblStrategies"
        Me.LblStrategies.Size = New System.Drawing.Size(75, 28)
        Me.LblStrategies.TabIndex = 22
        Me.LblStrategies.Text = "STRATEGIES"
        Me.LblStrategies.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCode2
        '
        Me.TxtCode2.Location = New System.Drawing.Point(343, 115)
        Me.TxtCode2.MaxLength = 32
        Me.TxtCode2.Name = "TxtCode2"
        Me.TxtCode2.Size = New System.Drawing.Size(141, 20)
        Me.TxtCode2.TabIndex = 5
        '
        'LblCode2
        '
        Me.LblCode2.AutoSize = True
        Me.LblCode2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCode2.Location = New System.Drawing.Point(294, 112)
        Me.LblCode2.Name = "LblCode2"
        Me.LblCode2.Size = New System.Drawing.Size(43, 28)
        Me.LblCode2.TabIndex = 22
        Me.LblCode2.Text = "CODE2"
        Me.LblCode2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel5.Controls.Add(Me.BtnCustomers)
        Me.Panel5.Location = New System.Drawing.Point(342, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(37, 24)
        Me.Panel5.TabIndex = 41
        '
        'BtnCustomersSupr
        '
        Me.BtnCustomersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCustomersSupr.Name = "BtnCustomersSupr"
        Me.BtnCustomersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomersSupr.TabIndex = 0
        Me.BtnCustomersSupr.Text = "-"
        Me.BtnCustomersSupr.UseVisualStyleBackColor = True
        Me.BtnCustomersSupr.Visible = False
        '
        'BtnCustomers
        '
        Me.BtnCustomers.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomers.Location = New System.Drawing.Point(0, 0)
        Me.BtnCustomers.Name = "BtnCustomers"
        Me.BtnCustomers.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomers.TabIndex = 0
        Me.BtnCustomers.Text = "..."
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblCustomerValue, 2)
        Me.LblCustomerValue.Location = New System.Drawing.Point(104, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(232, 24)
        Me.LblCustomerValue.TabIndex = 0
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(29, 0)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 28)
        Me.LblCustomer.TabIndex = 14
        Me.LblCustomer.Text = "CUSTOMER"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAddress
        '
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAddress.Location = New System.Drawing.Point(38, 84)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(59, 28)
        Me.LblAddress.TabIndex = 16
        Me.LblAddress.Text = "ADDRESS"
        Me.LblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPhone1
        '
        Me.LblPhone1.AutoSize = True
        Me.LblPhone1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPhone1.Location = New System.Drawing.Point(46, 140)
        Me.LblPhone1.Name = "LblPhone1"
        Me.LblPhone1.Size = New System.Drawing.Size(51, 28)
        Me.LblPhone1.TabIndex = 17
        Me.LblPhone1.Text = "PHONE1"
        Me.LblPhone1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPhone1
        '
        Me.TxtPhone1.Location = New System.Drawing.Point(103, 143)
        Me.TxtPhone1.MaxLength = 32
        Me.TxtPhone1.Name = "TxtPhone1"
        Me.TxtPhone1.Size = New System.Drawing.Size(134, 20)
        Me.TxtPhone1.TabIndex = 6
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblEmail.Location = New System.Drawing.Point(58, 168)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(39, 28)
        Me.LblEmail.TabIndex = 19
        Me.LblEmail.Text = "EMAIL"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCode.Location = New System.Drawing.Point(60, 112)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(37, 28)
        Me.LblCode.TabIndex = 20
        Me.LblCode.Text = "CODE"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCode
        '
        Me.TxtCode.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtCode.Location = New System.Drawing.Point(103, 115)
        Me.TxtCode.MaxLength = 32
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(134, 20)
        Me.TxtCode.TabIndex = 4
        '
        'LblPhone2
        '
        Me.LblPhone2.AutoSize = True
        Me.LblPhone2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPhone2.Location = New System.Drawing.Point(286, 140)
        Me.LblPhone2.Name = "LblPhone2"
        Me.LblPhone2.Size = New System.Drawing.Size(51, 28)
        Me.LblPhone2.TabIndex = 18
        Me.LblPhone2.Text = "PHONE2"
        Me.LblPhone2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEan13
        '
        Me.LblEan13.AutoSize = True
        Me.LblEan13.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblEan13.Location = New System.Drawing.Point(296, 168)
        Me.LblEan13.Name = "LblEan13"
        Me.LblEan13.Size = New System.Drawing.Size(41, 28)
        Me.LblEan13.TabIndex = 21
        Me.LblEan13.Text = "EAN13"
        Me.LblEan13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEan13
        '
        Me.TxtEan13.Location = New System.Drawing.Point(343, 171)
        Me.TxtEan13.MaxLength = 13
        Me.TxtEan13.Name = "TxtEan13"
        Me.TxtEan13.Size = New System.Drawing.Size(141, 20)
        Me.TxtEan13.TabIndex = 9
        '
        'CmbStrategies
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.CmbStrategies, 2)
        Me.CmbStrategies.FormattingEnabled = True
        Me.CmbStrategies.Location = New System.Drawing.Point(103, 199)
        Me.CmbStrategies.Name = "CmbStrategies"
        Me.CmbStrategies.Size = New System.Drawing.Size(234, 21)
        Me.CmbStrategies.TabIndex = 10
        '
        'CreateEditTmtStoresForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(867, 343)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "CreateEditTmtStoresForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtStoresForm"
        Me.GrpLocation.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpData.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents LblCountry As System.Windows.Forms.Label
    Friend WithEvents CmbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents LblDepartment As System.Windows.Forms.Label
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents TxtPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtContact As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblContact As System.Windows.Forms.Label
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents LblPhone1 As System.Windows.Forms.Label
    Friend WithEvents LblPhone2 As System.Windows.Forms.Label
    Friend WithEvents LblEmail As System.Windows.Forms.Label
    Friend WithEvents TxtPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents GrpData As System.Windows.Forms.GroupBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents LblEan13 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtEan13 As System.Windows.Forms.TextBox
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents LblCustomerValue As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnCustomersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCustomers As System.Windows.Forms.Button
    Friend WithEvents TxtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents LblCode2 As System.Windows.Forms.Label
    Friend WithEvents LblStrategies As System.Windows.Forms.Label
    Friend WithEvents CmbStrategies As System.Windows.Forms.ComboBox
End Class
