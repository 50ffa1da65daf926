Imports SWInventory
Namespace Global.PriveRel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindTmtItemsForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindTmtItemsForm))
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
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblOwnerName = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTypeItem = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.CmbTypeItem = New System.Windows.Forms.ComboBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelDetail.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.PnlContainerNavigator.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelDetail.Size = New System.Drawing.Size(434, 308)
        Me.PanelDetail.TabIndex = 19
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 44)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(426, 212)
        Me.DataGridView1.TabIndex = 5
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.White
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(4, 256)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(426, 22)
        Me.StatusStrip2.TabIndex = 31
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
        Me.PnlContainerNavigator.TabIndex = 30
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
        Me.Panel4.Location = New System.Drawing.Point(4, 278)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(426, 26)
        Me.Panel4.TabIndex = 6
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
        Me.PanelHeader.TabIndex = 18
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(426, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(276, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCancel.Location = New System.Drawing.Point(358, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(60, 30)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblOwnerName)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(426, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblOwnerName
        '
        Me.LblOwnerName.AutoSize = True
        Me.LblOwnerName.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblOwnerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerName.Location = New System.Drawing.Point(43, 0)
        Me.LblOwnerName.Name = "LblOwnerName"
        Me.LblOwnerName.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.LblOwnerName.Size = New System.Drawing.Size(48, 25)
        Me.LblOwnerName.TabIndex = 3
        Me.LblOwnerName.Text = "Owner"
        Me.LblOwnerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTypeItem, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTypeItem, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(360, 89)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblTypeItem
        '
        Me.LblTypeItem.AutoSize = True
        Me.LblTypeItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTypeItem.Location = New System.Drawing.Point(43, 56)
        Me.LblTypeItem.Name = "LblTypeItem"
        Me.LblTypeItem.Size = New System.Drawing.Size(64, 33)
        Me.LblTypeItem.TabIndex = 8
        Me.LblTypeItem.Text = "TYPE ITEM"
        Me.LblTypeItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(113, 3)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(134, 20)
        Me.TxtSku.TabIndex = 1
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(27, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(78, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 28)
        Me.LblSku.TabIndex = 4
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTypeItem
        '
        Me.CmbTypeItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeItem.DropDownWidth = 160
        Me.CmbTypeItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTypeItem.FormattingEnabled = True
        Me.CmbTypeItem.Location = New System.Drawing.Point(113, 59)
        Me.CmbTypeItem.Name = "CmbTypeItem"
        Me.CmbTypeItem.Size = New System.Drawing.Size(134, 21)
        Me.CmbTypeItem.TabIndex = 3
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(113, 31)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(134, 20)
        Me.TxtDescription.TabIndex = 2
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
        Me.Panel3.Location = New System.Drawing.Point(0, 471)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(434, 24)
        Me.Panel3.TabIndex = 17
        '
        'FindTmtItemsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(434, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.Name = "FindTmtItemsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QueryModalTmtItemsForm"
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.PnlContainerNavigator.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LblTypeItem As System.Windows.Forms.Label
    Friend WithEvents CmbTypeItem As System.Windows.Forms.ComboBox
    Friend WithEvents LblOwnerName As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PnlContainerNavigator As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
