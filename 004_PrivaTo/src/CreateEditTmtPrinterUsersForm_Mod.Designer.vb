<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtPrinterUsersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtPrinterUsersForm_Mod))
        Me.LblPrinterValue = New System.Windows.Forms.Label()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.BtnPrintersSupr = New System.Windows.Forms.Button()
        Me.BtnPrinters = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPort = New System.Windows.Forms.Label()
        Me.LblPrinter = New System.Windows.Forms.Label()
        Me.LblPlantValue = New System.Windows.Forms.Label()
        Me.LblPortValue = New System.Windows.Forms.Label()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpUsers = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlsStatus = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlHeadOwner = New System.Windows.Forms.Panel()
        Me.BtnLink = New System.Windows.Forms.Button()
        Me.BtnUnlink = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GrpPrinter = New System.Windows.Forms.GroupBox()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpUsers.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TlsStatus.SuspendLayout()
        Me.PnlHeadOwner.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPrinter.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblPrinterValue
        '
        Me.LblPrinterValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrinterValue.AutoSize = False
        Me.LblPrinterValue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblPrinterValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrinterValue.Location = New System.Drawing.Point(106, 2)
        Me.LblPrinterValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPrinterValue.Name = "LblPrinterValue"
        Me.LblPrinterValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPrinterValue.Size = New System.Drawing.Size(271, 24)
        Me.LblPrinterValue.TabIndex = 15
        Me.LblPrinterValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlant
        '
        Me.LblPlant.AutoSize = True
        Me.LblPlant.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlant.Location = New System.Drawing.Point(57, 56)
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Size = New System.Drawing.Size(42, 28)
        Me.LblPlant.TabIndex = 10
        Me.LblPlant.Text = "PLANT"
        Me.LblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnPrintersSupr
        '
        Me.BtnPrintersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPrintersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPrintersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrintersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPrintersSupr.Name = "BtnPrintersSupr"
        Me.BtnPrintersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPrintersSupr.TabIndex = 34
        Me.BtnPrintersSupr.Text = "-"
        Me.BtnPrintersSupr.UseVisualStyleBackColor = True
        Me.BtnPrintersSupr.Visible = False
        '
        'BtnPrinters
        '
        Me.BtnPrinters.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPrinters.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPrinters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrinters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrinters.Location = New System.Drawing.Point(0, 0)
        Me.BtnPrinters.Name = "BtnPrinters"
        Me.BtnPrinters.Size = New System.Drawing.Size(30, 24)
        Me.BtnPrinters.TabIndex = 33
        Me.BtnPrinters.Text = "..."
        Me.BtnPrinters.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnPrintersSupr)
        Me.Panel4.Controls.Add(Me.BtnPrinters)
        Me.Panel4.Location = New System.Drawing.Point(383, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(37, 24)
        Me.Panel4.TabIndex = 36
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 279.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPort, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPrinterValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlant, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPrinter, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlantValue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPortValue, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(422, 162)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblPort
        '
        Me.LblPort.AutoSize = True
        Me.LblPort.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPort.Location = New System.Drawing.Point(62, 28)
        Me.LblPort.Name = "LblPort"
        Me.LblPort.Size = New System.Drawing.Size(37, 28)
        Me.LblPort.TabIndex = 38
        Me.LblPort.Text = "PORT"
        Me.LblPort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPrinter
        '
        Me.LblPrinter.AutoSize = True
        Me.LblPrinter.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPrinter.Location = New System.Drawing.Point(44, 0)
        Me.LblPrinter.Name = "LblPrinter"
        Me.LblPrinter.Size = New System.Drawing.Size(55, 28)
        Me.LblPrinter.TabIndex = 12
        Me.LblPrinter.Text = "PRINTER"
        Me.LblPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlantValue
        '
        Me.LblPlantValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlantValue.AutoSize = False
        Me.LblPlantValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlantValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPlantValue.Location = New System.Drawing.Point(106, 58)
        Me.LblPlantValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlantValue.Name = "LblPlantValue"
        Me.LblPlantValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPlantValue.Size = New System.Drawing.Size(271, 24)
        Me.LblPlantValue.TabIndex = 37
        Me.LblPlantValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPortValue
        '
        Me.LblPortValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPortValue.AutoSize = False
        Me.LblPortValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPortValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPortValue.Location = New System.Drawing.Point(106, 30)
        Me.LblPortValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPortValue.Name = "LblPortValue"
        Me.LblPortValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPortValue.Size = New System.Drawing.Size(271, 24)
        Me.LblPortValue.TabIndex = 39
        Me.LblPortValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Panel3.Location = New System.Drawing.Point(0, 354)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(799, 24)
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
        Me.Panel1.Location = New System.Drawing.Point(499, 0)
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
        Me.Panel2.Size = New System.Drawing.Size(799, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(799, 38)
        Me.PnlHeader.TabIndex = 24
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpUsers)
        Me.PnlBody.Controls.Add(Me.GrpPrinter)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(799, 378)
        Me.PnlBody.TabIndex = 25
        '
        'GrpUsers
        '
        Me.GrpUsers.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpUsers.Location = New System.Drawing.Point(458, 45)
        Me.GrpUsers.Name = "GrpUsers"
        Me.GrpUsers.Size = New System.Drawing.Size(331, 305)
        Me.GrpUsers.TabIndex = 4
        Me.GrpUsers.TabStop = False
        Me.GrpUsers.Text = "Users"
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
        'GrpPrinter
        '
        Me.GrpPrinter.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpPrinter.Location = New System.Drawing.Point(16, 45)
        Me.GrpPrinter.Name = "GrpPrinter"
        Me.GrpPrinter.Size = New System.Drawing.Size(436, 199)
        Me.GrpPrinter.TabIndex = 2
        Me.GrpPrinter.TabStop = False
        Me.GrpPrinter.Text = "Printer"
        '
        'CreateEditTmtPrinterUsersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(799, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "CreateEditTmtPrinterUsersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtPrinterUsersForm"
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.GrpUsers.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TlsStatus.ResumeLayout(False)
        Me.TlsStatus.PerformLayout()
        Me.PnlHeadOwner.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPrinter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblPrinterValue As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnPrintersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnPrinters As System.Windows.Forms.Button
    Friend WithEvents LblPlant As System.Windows.Forms.Label
    Friend WithEvents LblPrinter As System.Windows.Forms.Label
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents LblPlantValue As System.Windows.Forms.Label
    Friend WithEvents GrpPrinter As System.Windows.Forms.GroupBox
    Friend WithEvents GrpUsers As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlsStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlHeadOwner As System.Windows.Forms.Panel
    Friend WithEvents BtnLink As System.Windows.Forms.Button
    Friend WithEvents BtnUnlink As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents LblPort As System.Windows.Forms.Label
    Friend WithEvents LblPortValue As System.Windows.Forms.Label
End Class
