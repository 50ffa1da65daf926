<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CreateEditTmtTerminalsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtTerminalsForm))
        Me.LblUid = New System.Windows.Forms.Label()
        Me.LblIpAddress = New System.Windows.Forms.Label()
        Me.TxtIpAddress = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.LblPlantValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnPlantsSupr = New System.Windows.Forms.Button()
        Me.BtnPlants = New System.Windows.Forms.Button()
        Me.CmbTerminalType = New System.Windows.Forms.ComboBox()
        Me.LblTerminalType = New System.Windows.Forms.Label()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblUid
        '
        Me.LblUid.AutoSize = True
        Me.LblUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUid.Location = New System.Drawing.Point(101, 55)
        Me.LblUid.Name = "LblUid"
        Me.LblUid.Size = New System.Drawing.Size(26, 29)
        Me.LblUid.TabIndex = 0
        Me.LblUid.Text = "UID"
        Me.LblUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIpAddress
        '
        Me.LblIpAddress.AutoSize = True
        Me.LblIpAddress.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblIpAddress.Location = New System.Drawing.Point(55, 84)
        Me.LblIpAddress.Name = "LblIpAddress"
        Me.LblIpAddress.Size = New System.Drawing.Size(72, 31)
        Me.LblIpAddress.TabIndex = 11
        Me.LblIpAddress.Text = "IP ADDRESS"
        Me.LblIpAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtIpAddress
        '
        Me.TxtIpAddress.Location = New System.Drawing.Point(133, 87)
        Me.TxtIpAddress.MaxLength = 15
        Me.TxtIpAddress.Name = "TxtIpAddress"
        Me.TxtIpAddress.Size = New System.Drawing.Size(138, 20)
        Me.TxtIpAddress.TabIndex = 3
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(89, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 27)
        Me.LblName.TabIndex = 10
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtName, 4)
        Me.TxtName.Location = New System.Drawing.Point(133, 31)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(312, 20)
        Me.TxtName.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 283.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 255.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtIpAddress, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlant, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUid, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblIpAddress, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlantValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTerminalType, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTerminalType, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUid, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 66)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(836, 115)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblPlant
        '
        Me.LblPlant.AutoSize = True
        Me.LblPlant.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlant.Location = New System.Drawing.Point(85, 0)
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Size = New System.Drawing.Size(42, 28)
        Me.LblPlant.TabIndex = 13
        Me.LblPlant.Text = "PLANT"
        Me.LblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlantValue
        '
        Me.LblPlantValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlantValue.AutoSize = False
        Me.LblPlantValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlantValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPlantValue.Location = New System.Drawing.Point(134, 2)
        Me.LblPlantValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlantValue.Name = "LblPlantValue"
        Me.LblPlantValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPlantValue.Size = New System.Drawing.Size(275, 24)
        Me.LblPlantValue.TabIndex = 15
        Me.LblPlantValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnPlantsSupr)
        Me.Panel4.Controls.Add(Me.BtnPlants)
        Me.Panel4.Location = New System.Drawing.Point(415, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(37, 24)
        Me.Panel4.TabIndex = 36
        '
        'BtnPlantsSupr
        '
        Me.BtnPlantsSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlantsSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlantsSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlantsSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlantsSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPlantsSupr.Name = "BtnPlantsSupr"
        Me.BtnPlantsSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlantsSupr.TabIndex = 34
        Me.BtnPlantsSupr.Text = "-"
        Me.BtnPlantsSupr.UseVisualStyleBackColor = True
        Me.BtnPlantsSupr.Visible = False
        '
        'BtnPlants
        '
        Me.BtnPlants.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlants.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlants.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlants.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlants.Location = New System.Drawing.Point(0, 0)
        Me.BtnPlants.Name = "BtnPlants"
        Me.BtnPlants.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlants.TabIndex = 33
        Me.BtnPlants.Text = "..."
        Me.BtnPlants.UseVisualStyleBackColor = True
        '
        'CmbTerminalType
        '
        Me.CmbTerminalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTerminalType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTerminalType.FormattingEnabled = True
        Me.CmbTerminalType.Location = New System.Drawing.Point(625, 58)
        Me.CmbTerminalType.Name = "CmbTerminalType"
        Me.CmbTerminalType.Size = New System.Drawing.Size(174, 21)
        Me.CmbTerminalType.TabIndex = 4
        '
        'LblTerminalType
        '
        Me.LblTerminalType.AutoSize = True
        Me.LblTerminalType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTerminalType.Location = New System.Drawing.Point(526, 55)
        Me.LblTerminalType.Name = "LblTerminalType"
        Me.LblTerminalType.Size = New System.Drawing.Size(93, 29)
        Me.LblTerminalType.TabIndex = 37
        Me.LblTerminalType.Text = "TERMINAL TYPE"
        Me.LblTerminalType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUid
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtUid, 2)
        Me.TxtUid.Location = New System.Drawing.Point(133, 58)
        Me.TxtUid.MaxLength = 256
        Me.TxtUid.Name = "TxtUid"
        Me.TxtUid.Size = New System.Drawing.Size(312, 20)
        Me.TxtUid.TabIndex = 2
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
        Me.Panel3.Location = New System.Drawing.Point(0, 186)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 24)
        Me.Panel3.TabIndex = 23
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
        Me.Panel1.Location = New System.Drawing.Point(564, 0)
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
        Me.Panel2.Size = New System.Drawing.Size(864, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(864, 38)
        Me.PnlHeader.TabIndex = 24
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(864, 210)
        Me.PnlBody.TabIndex = 25
        '
        'CreateEditTmtTerminalsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "CreateEditTmtTerminalsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtTerminalsForm"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblUid As Label
    Friend WithEvents LblIpAddress As Label
    Friend WithEvents TxtIpAddress As TextBox
    Friend WithEvents LblName As Label
    Friend WithEvents TxtName As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblPlant As Label
    Friend WithEvents CmbTerminalType As ComboBox
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents PnlBody As Panel
    Friend WithEvents LblPlantValue As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnPlantsSupr As Button
    Friend WithEvents BtnPlants As Button
    Friend WithEvents LblTerminalType As Label
    Friend WithEvents TxtUid As TextBox
End Class
