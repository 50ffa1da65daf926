<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateManyPackingSlipsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateManyPackingSlipsForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsView = New System.Windows.Forms.ToolStripSplitButton()
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrdenarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDeletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAdd = New System.Windows.Forms.ToolStripButton()
        Me.TlsDelete = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtPackingSlipDate = New System.Windows.Forms.MaskedTextBox()
        Me.LblPackingSlipDate = New System.Windows.Forms.Label()
        Me.LblPlate = New System.Windows.Forms.Label()
        Me.LblPlateValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnPlateSupr = New System.Windows.Forms.Button()
        Me.BtnPlate = New System.Windows.Forms.Button()
        Me.LblPlatformArea = New System.Windows.Forms.Label()
        Me.CmbPlatformArea = New System.Windows.Forms.ComboBox()
        Me.LblPlatform = New System.Windows.Forms.Label()
        Me.CmbPlatform = New System.Windows.Forms.ComboBox()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpHeader.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.Panel2.Size = New System.Drawing.Size(768, 32)
        Me.Panel2.TabIndex = 17
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(468, 0)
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
        Me.BtnSave.TabIndex = 20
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
        Me.BtnClose.TabIndex = 21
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 462)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 24)
        Me.Panel3.TabIndex = 27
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpHeader)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 32)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Padding = New System.Windows.Forms.Padding(8)
        Me.PnlBody.Size = New System.Drawing.Size(768, 430)
        Me.PnlBody.TabIndex = 28
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.DataGridView1)
        Me.GrpHeader.Controls.Add(Me.StatusStrip1)
        Me.GrpHeader.Controls.Add(Me.ToolStrip1)
        Me.GrpHeader.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpHeader.Location = New System.Drawing.Point(8, 8)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Padding = New System.Windows.Forms.Padding(8)
        Me.GrpHeader.Size = New System.Drawing.Size(752, 414)
        Me.GrpHeader.TabIndex = 2
        Me.GrpHeader.TabStop = False
        Me.GrpHeader.Text = "Header Group"
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(8, 160)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(736, 224)
        Me.DataGridView1.TabIndex = 10
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(8, 384)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(736, 22)
        Me.StatusStrip1.TabIndex = 11
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsView, Me.TlsAdd, Me.TlsDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(8, 135)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(736, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsView
        '
        Me.TlsView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdenarToolStripMenuItem, Me.OrdenarToolStripMenuItem1, Me.ShowDeletedToolStripMenuItem})
        Me.TlsView.Image = CType(resources.GetObject("TlsView.Image"), System.Drawing.Image)
        Me.TlsView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsView.Name = "TlsView"
        Me.TlsView.Size = New System.Drawing.Size(48, 22)
        Me.TlsView.Text = "View"
        '
        'OrdenarToolStripMenuItem
        '
        Me.OrdenarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarTodoToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.OrdenarToolStripMenuItem.Name = "OrdenarToolStripMenuItem"
        Me.OrdenarToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OrdenarToolStripMenuItem.Text = "Columns"
        '
        'MostrarTodoToolStripMenuItem
        '
        Me.MostrarTodoToolStripMenuItem.Name = "MostrarTodoToolStripMenuItem"
        Me.MostrarTodoToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.MostrarTodoToolStripMenuItem.Text = "Mostrar Todo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        '
        'OrdenarToolStripMenuItem1
        '
        Me.OrdenarToolStripMenuItem1.Name = "OrdenarToolStripMenuItem1"
        Me.OrdenarToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.OrdenarToolStripMenuItem1.Text = "Order"
        '
        'ShowDeletedToolStripMenuItem
        '
        Me.ShowDeletedToolStripMenuItem.Name = "ShowDeletedToolStripMenuItem"
        Me.ShowDeletedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ShowDeletedToolStripMenuItem.Text = "ShowDeleted"
        '
        'TlsAdd
        '
        Me.TlsAdd.Image = CType(resources.GetObject("TlsAdd.Image"), System.Drawing.Image)
        Me.TlsAdd.ImageTransparentColor = System.Drawing.Color.Black
        Me.TlsAdd.Name = "TlsAdd"
        Me.TlsAdd.Size = New System.Drawing.Size(51, 22)
        Me.TlsAdd.Text = "New"
        '
        'TlsDelete
        '
        Me.TlsDelete.Image = CType(resources.GetObject("TlsDelete.Image"), System.Drawing.Image)
        Me.TlsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDelete.Name = "TlsDelete"
        Me.TlsDelete.Size = New System.Drawing.Size(60, 22)
        Me.TlsDelete.Text = "Delete"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 152.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPackingSlipDate, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPackingSlipDate, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPlate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPlateValue, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPlatformArea, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbPlatformArea, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPlatform, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbPlatform, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtNote, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblNote, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(736, 114)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'TxtPackingSlipDate
        '
        Me.TxtPackingSlipDate.Location = New System.Drawing.Point(456, 3)
        Me.TxtPackingSlipDate.Mask = "00/00/0000"
        Me.TxtPackingSlipDate.Name = "TxtPackingSlipDate"
        Me.TxtPackingSlipDate.Size = New System.Drawing.Size(140, 20)
        Me.TxtPackingSlipDate.TabIndex = 2
        Me.TxtPackingSlipDate.ValidatingType = GetType(Date)
        '
        'LblPackingSlipDate
        '
        Me.LblPackingSlipDate.AutoSize = True
        Me.LblPackingSlipDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlipDate.Location = New System.Drawing.Point(338, 0)
        Me.LblPackingSlipDate.Name = "LblPackingSlipDate"
        Me.LblPackingSlipDate.Size = New System.Drawing.Size(112, 28)
        Me.LblPackingSlipDate.TabIndex = 5
        Me.LblPackingSlipDate.Text = "PACKINGSLIP_DATE"
        Me.LblPackingSlipDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlate
        '
        Me.LblPlate.AutoSize = True
        Me.LblPlate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlate.Location = New System.Drawing.Point(64, 0)
        Me.LblPlate.Name = "LblPlate"
        Me.LblPlate.Size = New System.Drawing.Size(41, 28)
        Me.LblPlate.TabIndex = 12
        Me.LblPlate.Text = "PLATE"
        Me.LblPlate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPlateValue
        '
        Me.LblPlateValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlateValue.AutoSize = False
        Me.LblPlateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPlateValue.Location = New System.Drawing.Point(112, 2)
        Me.LblPlateValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPlateValue.Name = "LblPlateValue"
        Me.LblPlateValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPlateValue.Size = New System.Drawing.Size(178, 24)
        Me.LblPlateValue.TabIndex = 41
        Me.LblPlateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnPlateSupr)
        Me.Panel4.Controls.Add(Me.BtnPlate)
        Me.Panel4.Location = New System.Drawing.Point(296, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(33, 24)
        Me.Panel4.TabIndex = 42
        '
        'BtnPlateSupr
        '
        Me.BtnPlateSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlateSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlateSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlateSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlateSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPlateSupr.Name = "BtnPlateSupr"
        Me.BtnPlateSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlateSupr.TabIndex = 34
        Me.BtnPlateSupr.Text = "-"
        Me.BtnPlateSupr.UseVisualStyleBackColor = True
        Me.BtnPlateSupr.Visible = False
        '
        'BtnPlate
        '
        Me.BtnPlate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlate.Location = New System.Drawing.Point(0, 0)
        Me.BtnPlate.Name = "BtnPlate"
        Me.BtnPlate.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlate.TabIndex = 33
        Me.BtnPlate.Text = "..."
        Me.BtnPlate.UseVisualStyleBackColor = True
        '
        'LblPlatformArea
        '
        Me.LblPlatformArea.AutoSize = True
        Me.LblPlatformArea.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlatformArea.Location = New System.Drawing.Point(5, 28)
        Me.LblPlatformArea.Name = "LblPlatformArea"
        Me.LblPlatformArea.Size = New System.Drawing.Size(100, 28)
        Me.LblPlatformArea.TabIndex = 25
        Me.LblPlatformArea.Text = "PLATFORM_AREA"
        Me.LblPlatformArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbPlatformArea
        '
        Me.CmbPlatformArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlatformArea.DropDownWidth = 200
        Me.CmbPlatformArea.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPlatformArea.FormattingEnabled = True
        Me.CmbPlatformArea.Location = New System.Drawing.Point(111, 31)
        Me.CmbPlatformArea.Name = "CmbPlatformArea"
        Me.CmbPlatformArea.Size = New System.Drawing.Size(180, 21)
        Me.CmbPlatformArea.TabIndex = 4
        '
        'LblPlatform
        '
        Me.LblPlatform.AutoSize = True
        Me.LblPlatform.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlatform.Location = New System.Drawing.Point(385, 28)
        Me.LblPlatform.Name = "LblPlatform"
        Me.LblPlatform.Size = New System.Drawing.Size(65, 28)
        Me.LblPlatform.TabIndex = 26
        Me.LblPlatform.Text = "PLATFORM"
        Me.LblPlatform.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbPlatform
        '
        Me.CmbPlatform.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlatform.DropDownWidth = 160
        Me.CmbPlatform.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPlatform.FormattingEnabled = True
        Me.CmbPlatform.Location = New System.Drawing.Point(456, 31)
        Me.CmbPlatform.Name = "CmbPlatform"
        Me.CmbPlatform.Size = New System.Drawing.Size(140, 21)
        Me.CmbPlatform.TabIndex = 5
        '
        'TxtNote
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtNote, 4)
        Me.TxtNote.Location = New System.Drawing.Point(111, 59)
        Me.TxtNote.MaxLength = 1024
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TableLayoutPanel2.SetRowSpan(Me.TxtNote, 2)
        Me.TxtNote.Size = New System.Drawing.Size(485, 52)
        Me.TxtNote.TabIndex = 13
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(68, 56)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 28)
        Me.LblNote.TabIndex = 14
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CreateManyPackingSlipsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(768, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateManyPackingSlipsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateManyPackingSlipsForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents GrpHeader As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbPlatformArea As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPlatform As System.Windows.Forms.ComboBox
    Friend WithEvents LblPlatform As System.Windows.Forms.Label
    Friend WithEvents LblPlate As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents LblPlatformArea As System.Windows.Forms.Label
    Friend WithEvents LblPlateValue As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnPlateSupr As System.Windows.Forms.Button
    Friend WithEvents BtnPlate As System.Windows.Forms.Button
    Friend WithEvents TxtPackingSlipDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblPackingSlipDate As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsView As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents OrdenarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarTodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OrdenarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowDeletedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
End Class
