<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindTmtOwnerCEForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindTmtOwnerCEForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCreate = New System.Windows.Forms.Button()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblDepotName = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblState = New System.Windows.Forms.Label()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblUid = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlContainerNavigator = New System.Windows.Forms.Panel()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.PnlContainerNavigator.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(434, 163)
        Me.PanelHeader.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnEdit)
        Me.Panel1.Controls.Add(Me.BtnCreate)
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(426, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnEdit
        '
        Me.BtnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnEdit.Location = New System.Drawing.Point(73, 0)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(73, 30)
        Me.BtnEdit.TabIndex = 9
        Me.BtnEdit.Text = "EDIT"
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCreate
        '
        Me.BtnCreate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCreate.Location = New System.Drawing.Point(0, 0)
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(73, 30)
        Me.BtnCreate.TabIndex = 10
        Me.BtnCreate.Text = "CREATE"
        Me.BtnCreate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = Global.PrivaTo.My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(276, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(358, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(60, 30)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblDepotName)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(426, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblDepotName
        '
        Me.LblDepotName.AutoSize = True
        Me.LblDepotName.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDepotName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotName.Location = New System.Drawing.Point(43, 0)
        Me.LblDepotName.Name = "LblDepotName"
        Me.LblDepotName.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.LblDepotName.Size = New System.Drawing.Size(45, 25)
        Me.LblDepotName.TabIndex = 2
        Me.LblDepotName.Text = "Depot"
        Me.LblDepotName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 290.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUid, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUid, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(400, 86)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(65, 56)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 30)
        Me.LblState.TabIndex = 18
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUid
        '
        Me.TxtUid.Location = New System.Drawing.Point(113, 3)
        Me.TxtUid.Name = "TxtUid"
        Me.TxtUid.Size = New System.Drawing.Size(174, 20)
        Me.TxtUid.TabIndex = 1
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(69, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 2
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUid
        '
        Me.LblUid.AutoSize = True
        Me.LblUid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUid.Location = New System.Drawing.Point(81, 0)
        Me.LblUid.Name = "LblUid"
        Me.LblUid.Size = New System.Drawing.Size(26, 28)
        Me.LblUid.TabIndex = 4
        Me.LblUid.Text = "UID"
        Me.LblUid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(113, 31)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(174, 20)
        Me.TxtName.TabIndex = 2
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(113, 59)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(174, 21)
        Me.CmbState.TabIndex = 17
        '
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetail.Controls.Add(Me.DataGridView1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip2)
        Me.PanelDetail.Controls.Add(Me.PnlContainerNavigator)
        Me.PanelDetail.Controls.Add(Me.Panel4)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 163)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(434, 305)
        Me.PanelDetail.TabIndex = 25
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 44)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(426, 209)
        Me.DataGridView1.TabIndex = 7
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.White
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(4, 253)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(426, 22)
        Me.StatusStrip2.TabIndex = 32
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PnlContainerNavigator
        '
        Me.PnlContainerNavigator.BackColor = System.Drawing.Color.Transparent
        Me.PnlContainerNavigator.Controls.Add(Me.PnlNavigator)
        Me.PnlContainerNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlContainerNavigator.Location = New System.Drawing.Point(4, 4)
        Me.PnlContainerNavigator.Name = "PnlContainerNavigator"
        Me.PnlContainerNavigator.Size = New System.Drawing.Size(426, 40)
        Me.PnlContainerNavigator.TabIndex = 31
        '
        'PnlNavigator
        '
        Me.PnlNavigator.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRange)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Controls.Add(Me.BtnRefresh)
        Me.PnlNavigator.Location = New System.Drawing.Point(3, 4)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlNavigator.Size = New System.Drawing.Size(420, 36)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(34, 4)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(318, 28)
        Me.LblRange.TabIndex = 26
        Me.LblRange.Text = "11550-11600 de 12000"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.BackColor = System.Drawing.Color.White
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPreviousRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRange.Location = New System.Drawing.Point(352, 4)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(32, 28)
        Me.BtnPreviousRange.TabIndex = 25
        Me.BtnPreviousRange.Text = "<"
        Me.BtnPreviousRange.UseVisualStyleBackColor = False
        '
        'BtnNextRange
        '
        Me.BtnNextRange.BackColor = System.Drawing.Color.White
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnNextRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNextRange.Location = New System.Drawing.Point(384, 4)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(32, 28)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        Me.BtnNextRange.UseVisualStyleBackColor = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.BackColor = System.Drawing.Color.White
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRefresh.Enabled = False
        Me.BtnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ImageIndex = 0
        Me.BtnRefresh.ImageList = Me.ImageList1
        Me.BtnRefresh.Location = New System.Drawing.Point(4, 4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(30, 28)
        Me.BtnRefresh.TabIndex = 23
        Me.BtnRefresh.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.BtnSelect)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 275)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(426, 26)
        Me.Panel4.TabIndex = 8
        '
        'BtnSelect
        '
        Me.BtnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelect.Location = New System.Drawing.Point(348, 0)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(78, 26)
        Me.BtnSelect.TabIndex = 5
        Me.BtnSelect.Text = "SELECT"
        Me.BtnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelect.UseVisualStyleBackColor = True
        Me.BtnSelect.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 468)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(434, 24)
        Me.Panel3.TabIndex = 24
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
        'FindTmtOwnerCEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(434, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "FindTmtOwnerCEForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FindTmtOwnerCEForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.PnlContainerNavigator.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDepotName As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtUid As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblUid As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCreate As System.Windows.Forms.Button
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents PnlContainerNavigator As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
End Class
