<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtOwnersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtOwnersForm_Mod))
        Me.LblContact = New System.Windows.Forms.Label()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.LblPhone1 = New System.Windows.Forms.Label()
        Me.LblPhone2 = New System.Windows.Forms.Label()
        Me.LblEmail = New System.Windows.Forms.Label()
        Me.TxtPhone1 = New System.Windows.Forms.TextBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpLocation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.LblCityValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnCitiesChange = New System.Windows.Forms.Button()
        Me.BtnCitiesSupr = New System.Windows.Forms.Button()
        Me.BtnCities = New System.Windows.Forms.Button()
        Me.GrpDepot = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlHeadOwner = New System.Windows.Forms.Panel()
        Me.BtnLink = New System.Windows.Forms.Button()
        Me.BtnUnlink = New System.Windows.Forms.Button()
        Me.BtnDepots = New System.Windows.Forms.Button()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblTotalDepot = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GrpData = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPLC = New System.Windows.Forms.Label()
        Me.TxtPhone2 = New System.Windows.Forms.TextBox()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.TxtContact = New System.Windows.Forms.TextBox()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.LblUid = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RbtPlcYes = New System.Windows.Forms.RadioButton()
        Me.RbtPlcNo = New System.Windows.Forms.RadioButton()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpLocation.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GrpDepot.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlHeadOwner.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpData.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblContact
        '
        Me.LblContact.AutoSize = True
        Me.LblContact.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblContact.Location = New System.Drawing.Point(39, 84)
        Me.LblContact.Name = "LblContact"
        Me.LblContact.Size = New System.Drawing.Size(58, 28)
        Me.LblContact.TabIndex = 15
        Me.LblContact.Text = "CONTACT"
        Me.LblContact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAddress
        '
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAddress.Location = New System.Drawing.Point(38, 112)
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
        'LblPhone2
        '
        Me.LblPhone2.AutoSize = True
        Me.LblPhone2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPhone2.Location = New System.Drawing.Point(272, 140)
        Me.LblPhone2.Name = "LblPhone2"
        Me.LblPhone2.Size = New System.Drawing.Size(51, 28)
        Me.LblPhone2.TabIndex = 18
        Me.LblPhone2.Text = "PHONE2"
        Me.LblPhone2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'TxtPhone1
        '
        Me.TxtPhone1.Location = New System.Drawing.Point(103, 143)
        Me.TxtPhone1.MaxLength = 32
        Me.TxtPhone1.Name = "TxtPhone1"
        Me.TxtPhone1.Size = New System.Drawing.Size(128, 20)
        Me.TxtPhone1.TabIndex = 8
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(281, 168)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 20
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(329, 171)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(128, 21)
        Me.CmbState.TabIndex = 11
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 304)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(891, 24)
        Me.Panel3.TabIndex = 20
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
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtName, 3)
        Me.TxtName.Location = New System.Drawing.Point(103, 59)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(362, 20)
        Me.TxtName.TabIndex = 5
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(59, 56)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 14
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpLocation)
        Me.PnlBody.Controls.Add(Me.GrpDepot)
        Me.PnlBody.Controls.Add(Me.GrpData)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(891, 290)
        Me.PnlBody.TabIndex = 22
        '
        'GrpLocation
        '
        Me.GrpLocation.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpLocation.Location = New System.Drawing.Point(11, 7)
        Me.GrpLocation.Name = "GrpLocation"
        Me.GrpLocation.Size = New System.Drawing.Size(380, 55)
        Me.GrpLocation.TabIndex = 4
        Me.GrpLocation.TabStop = False
        Me.GrpLocation.Text = "Geography Location"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblCity, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCityValue, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(364, 27)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCity.Location = New System.Drawing.Point(253, 0)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(108, 28)
        Me.LblCity.TabIndex = 39
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCityValue
        '
        Me.LblCityValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCityValue.AutoSize = False
        Me.LblCityValue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblCityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityValue.Location = New System.Drawing.Point(80, 2)
        Me.LblCityValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityValue.Name = "LblCityValue"
        Me.LblCityValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCityValue.Size = New System.Drawing.Size(166, 24)
        Me.LblCityValue.TabIndex = 38
        Me.LblCityValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnCitiesChange)
        Me.Panel4.Controls.Add(Me.BtnCitiesSupr)
        Me.Panel4.Controls.Add(Me.BtnCities)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(72, 24)
        Me.Panel4.TabIndex = 37
        '
        'BtnCitiesChange
        '
        Me.BtnCitiesChange.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesChange.Location = New System.Drawing.Point(60, 0)
        Me.BtnCitiesChange.Name = "BtnCitiesChange"
        Me.BtnCitiesChange.Size = New System.Drawing.Size(70, 24)
        Me.BtnCitiesChange.TabIndex = 35
        Me.BtnCitiesChange.Text = "CHANGE"
        Me.BtnCitiesChange.UseVisualStyleBackColor = True
        Me.BtnCitiesChange.Visible = False
        '
        'BtnCitiesSupr
        '
        Me.BtnCitiesSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCitiesSupr.Name = "BtnCitiesSupr"
        Me.BtnCitiesSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnCitiesSupr.TabIndex = 34
        Me.BtnCitiesSupr.Text = "-"
        Me.BtnCitiesSupr.UseVisualStyleBackColor = True
        Me.BtnCitiesSupr.Visible = False
        '
        'BtnCities
        '
        Me.BtnCities.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCities.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCities.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCities.Location = New System.Drawing.Point(0, 0)
        Me.BtnCities.Name = "BtnCities"
        Me.BtnCities.Size = New System.Drawing.Size(30, 24)
        Me.BtnCities.TabIndex = 33
        Me.BtnCities.Text = "..."
        Me.BtnCities.UseVisualStyleBackColor = True
        '
        'GrpDepot
        '
        Me.GrpDepot.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpDepot.Location = New System.Drawing.Point(11, 63)
        Me.GrpDepot.Name = "GrpDepot"
        Me.GrpDepot.Size = New System.Drawing.Size(380, 197)
        Me.GrpDepot.TabIndex = 6
        Me.GrpDepot.TabStop = False
        Me.GrpDepot.Text = "Depot"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PnlHeadOwner, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView1, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.20112!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 83.79888!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(366, 179)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PnlHeadOwner
        '
        Me.PnlHeadOwner.Controls.Add(Me.BtnLink)
        Me.PnlHeadOwner.Controls.Add(Me.BtnUnlink)
        Me.PnlHeadOwner.Controls.Add(Me.BtnDepots)
        Me.PnlHeadOwner.Controls.Add(Me.LblOwnerValue)
        Me.PnlHeadOwner.Controls.Add(Me.LblTotalDepot)
        Me.PnlHeadOwner.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlHeadOwner.Location = New System.Drawing.Point(2, 2)
        Me.PnlHeadOwner.Margin = New System.Windows.Forms.Padding(2)
        Me.PnlHeadOwner.Name = "PnlHeadOwner"
        Me.PnlHeadOwner.Size = New System.Drawing.Size(362, 25)
        Me.PnlHeadOwner.TabIndex = 0
        '
        'BtnLink
        '
        Me.BtnLink.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnLink.Location = New System.Drawing.Point(182, 0)
        Me.BtnLink.Name = "BtnLink"
        Me.BtnLink.Size = New System.Drawing.Size(75, 25)
        Me.BtnLink.TabIndex = 46
        Me.BtnLink.Text = "LINK"
        Me.BtnLink.UseVisualStyleBackColor = True
        '
        'BtnUnlink
        '
        Me.BtnUnlink.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUnlink.Location = New System.Drawing.Point(257, 0)
        Me.BtnUnlink.Name = "BtnUnlink"
        Me.BtnUnlink.Size = New System.Drawing.Size(75, 25)
        Me.BtnUnlink.TabIndex = 45
        Me.BtnUnlink.Text = "UNLINK"
        Me.BtnUnlink.UseVisualStyleBackColor = True
        '
        'BtnDepots
        '
        Me.BtnDepots.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnDepots.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnDepots.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDepots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDepots.Location = New System.Drawing.Point(332, 0)
        Me.BtnDepots.Name = "BtnDepots"
        Me.BtnDepots.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BtnDepots.Size = New System.Drawing.Size(30, 25)
        Me.BtnDepots.TabIndex = 44
        Me.BtnDepots.Text = "*"
        Me.BtnDepots.UseVisualStyleBackColor = True
        Me.BtnDepots.Visible = False
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblOwnerValue.Location = New System.Drawing.Point(82, 0)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(40, 25)
        Me.LblOwnerValue.TabIndex = 14
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotalDepot
        '
        Me.LblTotalDepot.AutoSize = True
        Me.LblTotalDepot.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTotalDepot.Location = New System.Drawing.Point(0, 0)
        Me.LblTotalDepot.Margin = New System.Windows.Forms.Padding(3)
        Me.LblTotalDepot.Name = "LblTotalDepot"
        Me.LblTotalDepot.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblTotalDepot.Size = New System.Drawing.Size(82, 19)
        Me.LblTotalDepot.TabIndex = 4
        Me.LblTotalDepot.Text = "TOTAL DEPOT"
        Me.LblTotalDepot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 32)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(360, 144)
        Me.DataGridView1.TabIndex = 1
        '
        'GrpData
        '
        Me.GrpData.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpData.Location = New System.Drawing.Point(397, 7)
        Me.GrpData.Name = "GrpData"
        Me.GrpData.Size = New System.Drawing.Size(483, 253)
        Me.GrpData.TabIndex = 5
        Me.GrpData.TabStop = False
        Me.GrpData.Text = "Contact Data"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 192.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblPLC, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPhone2, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtEmail, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtAddress, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtContact, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtName, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblName, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblContact, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblAddress, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblPhone1, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblPhone2, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblEmail, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPhone1, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.LblState, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbState, 3, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtUid, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUid, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblIdValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 1, 7)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(471, 227)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblPLC
        '
        Me.LblPLC.AutoSize = True
        Me.LblPLC.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPLC.Location = New System.Drawing.Point(70, 196)
        Me.LblPLC.Name = "LblPLC"
        Me.LblPLC.Size = New System.Drawing.Size(27, 31)
        Me.LblPLC.TabIndex = 21
        Me.LblPLC.Text = "PLC"
        Me.LblPLC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblPLC.Visible = False
        '
        'TxtPhone2
        '
        Me.TxtPhone2.Location = New System.Drawing.Point(329, 143)
        Me.TxtPhone2.MaxLength = 32
        Me.TxtPhone2.Name = "TxtPhone2"
        Me.TxtPhone2.Size = New System.Drawing.Size(128, 20)
        Me.TxtPhone2.TabIndex = 9
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(103, 171)
        Me.TxtEmail.MaxLength = 128
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(128, 20)
        Me.TxtEmail.TabIndex = 10
        '
        'TxtAddress
        '
        Me.TxtAddress.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtAddress, 3)
        Me.TxtAddress.Location = New System.Drawing.Point(103, 115)
        Me.TxtAddress.MaxLength = 128
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(362, 20)
        Me.TxtAddress.TabIndex = 7
        '
        'TxtContact
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtContact, 3)
        Me.TxtContact.Location = New System.Drawing.Point(103, 87)
        Me.TxtContact.MaxLength = 128
        Me.TxtContact.Name = "TxtContact"
        Me.TxtContact.Size = New System.Drawing.Size(362, 20)
        Me.TxtContact.TabIndex = 6
        '
        'TxtUid
        '
        Me.TxtUid.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtUid.Location = New System.Drawing.Point(103, 31)
        Me.TxtUid.MaxLength = 32
        Me.TxtUid.Name = "TxtUid"
        Me.TxtUid.Size = New System.Drawing.Size(128, 20)
        Me.TxtUid.TabIndex = 4
        '
        'LblUid
        '
        Me.LblUid.AutoSize = True
        Me.LblUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUid.Location = New System.Drawing.Point(71, 28)
        Me.LblUid.Name = "LblUid"
        Me.LblUid.Size = New System.Drawing.Size(26, 28)
        Me.LblUid.TabIndex = 0
        Me.LblUid.Text = "UID"
        Me.LblUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIdValue
        '
        Me.LblIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIdValue.AutoSize = False
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Location = New System.Drawing.Point(104, 2)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIdValue.Size = New System.Drawing.Size(127, 24)
        Me.LblIdValue.TabIndex = 23
        Me.LblIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(79, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 22
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RbtPlcYes)
        Me.Panel5.Controls.Add(Me.RbtPlcNo)
        Me.Panel5.Location = New System.Drawing.Point(103, 199)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(128, 25)
        Me.Panel5.TabIndex = 26
        Me.Panel5.Visible = False
        '
        'RbtPlcYes
        '
        Me.RbtPlcYes.AutoSize = True
        Me.RbtPlcYes.Location = New System.Drawing.Point(3, 4)
        Me.RbtPlcYes.Name = "RbtPlcYes"
        Me.RbtPlcYes.Size = New System.Drawing.Size(46, 17)
        Me.RbtPlcYes.TabIndex = 24
        Me.RbtPlcYes.TabStop = True
        Me.RbtPlcYes.Text = "YES"
        Me.RbtPlcYes.UseVisualStyleBackColor = True
        '
        'RbtPlcNo
        '
        Me.RbtPlcNo.AutoSize = True
        Me.RbtPlcNo.Checked = True
        Me.RbtPlcNo.Location = New System.Drawing.Point(51, 3)
        Me.RbtPlcNo.Name = "RbtPlcNo"
        Me.RbtPlcNo.Size = New System.Drawing.Size(41, 17)
        Me.RbtPlcNo.TabIndex = 25
        Me.RbtPlcNo.TabStop = True
        Me.RbtPlcNo.Text = "NO"
        Me.RbtPlcNo.UseVisualStyleBackColor = True
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(891, 38)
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
        Me.Panel2.Size = New System.Drawing.Size(891, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(591, 0)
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
        'CreateEditTmtOwnersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(891, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTmtOwnersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtOwnersForm"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpLocation.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GrpDepot.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PnlHeadOwner.ResumeLayout(False)
        Me.PnlHeadOwner.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpData.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblContact As System.Windows.Forms.Label
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents LblPhone1 As System.Windows.Forms.Label
    Friend WithEvents LblPhone2 As System.Windows.Forms.Label
    Friend WithEvents LblEmail As System.Windows.Forms.Label
    Friend WithEvents TxtPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxtContact As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtUid As System.Windows.Forms.TextBox
    Friend WithEvents LblUid As System.Windows.Forms.Label
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents GrpData As System.Windows.Forms.GroupBox
    Friend WithEvents GrpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents GrpDepot As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlHeadOwner As System.Windows.Forms.Panel
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblTotalDepot As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents LblCityValue As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnCitiesChange As System.Windows.Forms.Button
    Friend WithEvents BtnCitiesSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCities As System.Windows.Forms.Button
    Friend WithEvents LblPLC As System.Windows.Forms.Label
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents LblIdValue As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RbtPlcYes As System.Windows.Forms.RadioButton
    Friend WithEvents RbtPlcNo As System.Windows.Forms.RadioButton
    Friend WithEvents BtnLink As System.Windows.Forms.Button
    Friend WithEvents BtnUnlink As System.Windows.Forms.Button
    Friend WithEvents BtnDepots As System.Windows.Forms.Button
End Class
