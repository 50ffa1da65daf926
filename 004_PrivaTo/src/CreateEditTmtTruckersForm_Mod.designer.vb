<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtTruckersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtTruckersForm_Mod))
        Me.BtnCitiesChange = New System.Windows.Forms.Button()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.BtnCitiesSupr = New System.Windows.Forms.Button()
        Me.BtnCities = New System.Windows.Forms.Button()
        Me.GrpData = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.LblUid = New System.Windows.Forms.Label()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.LblPhone = New System.Windows.Forms.Label()
        Me.TxtPhone = New System.Windows.Forms.TextBox()
        Me.LblEmail = New System.Windows.Forms.Label()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LblCityValue = New System.Windows.Forms.Label()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpLocation = New System.Windows.Forms.GroupBox()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GrpData.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GrpLocation.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCity.Location = New System.Drawing.Point(426, 0)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(31, 28)
        Me.LblCity.TabIndex = 39
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'GrpData
        '
        Me.GrpData.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpData.Location = New System.Drawing.Point(15, 105)
        Me.GrpData.Name = "GrpData"
        Me.GrpData.Size = New System.Drawing.Size(480, 247)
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
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 178.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblNote, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtUid, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblUid, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblAddress, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtAddress, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblPhone, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPhone, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.LblEmail, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtEmail, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LblState, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.CmbState, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtNote, 1, 5)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(466, 209)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(60, 140)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 69)
        Me.LblNote.TabIndex = 21
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtName, 3)
        Me.TxtName.Location = New System.Drawing.Point(103, 31)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(356, 20)
        Me.TxtName.TabIndex = 2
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
        'TxtUid
        '
        Me.TxtUid.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtUid.Location = New System.Drawing.Point(103, 3)
        Me.TxtUid.MaxLength = 32
        Me.TxtUid.Name = "TxtUid"
        Me.TxtUid.Size = New System.Drawing.Size(134, 20)
        Me.TxtUid.TabIndex = 1
        '
        'LblUid
        '
        Me.LblUid.AutoSize = True
        Me.LblUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUid.Location = New System.Drawing.Point(71, 0)
        Me.LblUid.Name = "LblUid"
        Me.LblUid.Size = New System.Drawing.Size(26, 28)
        Me.LblUid.TabIndex = 0
        Me.LblUid.Text = "UID"
        Me.LblUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAddress
        '
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAddress.Location = New System.Drawing.Point(38, 56)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(59, 28)
        Me.LblAddress.TabIndex = 16
        Me.LblAddress.Text = "ADDRESS"
        Me.LblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAddress
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtAddress, 3)
        Me.TxtAddress.Location = New System.Drawing.Point(103, 59)
        Me.TxtAddress.MaxLength = 128
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(356, 20)
        Me.TxtAddress.TabIndex = 3
        '
        'LblPhone
        '
        Me.LblPhone.AutoSize = True
        Me.LblPhone.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPhone.Location = New System.Drawing.Point(52, 84)
        Me.LblPhone.Name = "LblPhone"
        Me.LblPhone.Size = New System.Drawing.Size(45, 28)
        Me.LblPhone.TabIndex = 17
        Me.LblPhone.Text = "PHONE"
        Me.LblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPhone
        '
        Me.TxtPhone.Location = New System.Drawing.Point(103, 87)
        Me.TxtPhone.MaxLength = 32
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(134, 20)
        Me.TxtPhone.TabIndex = 4
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblEmail.Location = New System.Drawing.Point(58, 112)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(39, 28)
        Me.LblEmail.TabIndex = 19
        Me.LblEmail.Text = "EMAIL"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(103, 115)
        Me.TxtEmail.MaxLength = 128
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(134, 20)
        Me.TxtEmail.TabIndex = 5
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(295, 112)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 20
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(343, 115)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(116, 21)
        Me.CmbState.TabIndex = 6
        '
        'TxtNote
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.TxtNote, 3)
        Me.TxtNote.Location = New System.Drawing.Point(103, 143)
        Me.TxtNote.MaxLength = 128
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(356, 61)
        Me.TxtNote.TabIndex = 7
        '
        'LblCityValue
        '
        Me.LblCityValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCityValue.AutoSize = False
        Me.LblCityValue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblCityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityValue.Location = New System.Drawing.Point(101, 2)
        Me.LblCityValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityValue.Name = "LblCityValue"
        Me.LblCityValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCityValue.Size = New System.Drawing.Size(237, 24)
        Me.LblCityValue.TabIndex = 38
        Me.LblCityValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(511, 38)
        Me.PnlHeader.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(511, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(211, 0)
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
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnCitiesChange)
        Me.Panel4.Controls.Add(Me.BtnCitiesSupr)
        Me.Panel4.Controls.Add(Me.BtnCities)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(93, 24)
        Me.Panel4.TabIndex = 37
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblCity, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCityValue, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(460, 27)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GrpLocation
        '
        Me.GrpLocation.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpLocation.Location = New System.Drawing.Point(16, 44)
        Me.GrpLocation.Name = "GrpLocation"
        Me.GrpLocation.Size = New System.Drawing.Size(479, 55)
        Me.GrpLocation.TabIndex = 5
        Me.GrpLocation.TabStop = False
        Me.GrpLocation.Text = "Geography Location"
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpLocation)
        Me.PnlBody.Controls.Add(Me.GrpData)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(511, 358)
        Me.PnlBody.TabIndex = 25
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
        Me.Panel3.Location = New System.Drawing.Point(0, 358)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(511, 24)
        Me.Panel3.TabIndex = 23
        '
        'CreateEditTmtTruckersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(511, 382)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "CreateEditTmtTruckersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtTruckersDao"
        Me.GrpData.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GrpLocation.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCitiesChange As System.Windows.Forms.Button
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents BtnCitiesSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCities As System.Windows.Forms.Button
    Friend WithEvents GrpData As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtUid As System.Windows.Forms.TextBox
    Friend WithEvents LblUid As System.Windows.Forms.Label
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblPhone As System.Windows.Forms.Label
    Friend WithEvents TxtPhone As System.Windows.Forms.TextBox
    Friend WithEvents LblEmail As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents LblCityValue As System.Windows.Forms.Label
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GrpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
