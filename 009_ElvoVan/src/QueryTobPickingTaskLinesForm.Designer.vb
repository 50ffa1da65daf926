<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTobPickingTaskLinesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryTobPickingTaskLinesForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsView = New System.Windows.Forms.ToolStripSplitButton()
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrdenarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DgvPickingTaskLines = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsUndoPicking = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsViewDistribution = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsManyUndoPicking = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTotalValue = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DgvPickingTaskLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(1004, 40)
        Me.PanelHeader.TabIndex = 27
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(996, 32)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(827, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(169, 32)
        Me.Panel1.TabIndex = 7
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(87, 0)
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
        'PnlHeader
        '
        Me.PnlHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 40)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(1004, 42)
        Me.PnlHeader.TabIndex = 38
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 242.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnSearch, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(316, 30)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(220, 0)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 5
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(48, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 30)
        Me.LblSku.TabIndex = 4
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(83, 6)
        Me.TxtSku.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.TxtSku.MaxLength = 128
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(100, 20)
        Me.TxtSku.TabIndex = 1
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 507)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(1004, 24)
        Me.PnlFooter.TabIndex = 39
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
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsView})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 82)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1004, 25)
        Me.ToolStrip1.TabIndex = 40
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsView
        '
        Me.TlsView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdenarToolStripMenuItem, Me.OrdenarToolStripMenuItem1})
        Me.TlsView.Image = CType(resources.GetObject("TlsView.Image"), System.Drawing.Image)
        Me.TlsView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsView.Name = "TlsView"
        Me.TlsView.Size = New System.Drawing.Size(48, 22)
        Me.TlsView.Text = "View"
        Me.TlsView.Visible = False
        '
        'OrdenarToolStripMenuItem
        '
        Me.OrdenarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarTodoToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.OrdenarToolStripMenuItem.Name = "OrdenarToolStripMenuItem"
        Me.OrdenarToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.OrdenarToolStripMenuItem.Text = "Columns"
        '
        'MostrarTodoToolStripMenuItem
        '
        Me.MostrarTodoToolStripMenuItem.Name = "MostrarTodoToolStripMenuItem"
        Me.MostrarTodoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MostrarTodoToolStripMenuItem.Text = "Mostrar Todo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(142, 6)
        '
        'OrdenarToolStripMenuItem1
        '
        Me.OrdenarToolStripMenuItem1.Name = "OrdenarToolStripMenuItem1"
        Me.OrdenarToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.OrdenarToolStripMenuItem1.Text = "Order"
        '
        'DgvPickingTaskLines
        '
        Me.DgvPickingTaskLines.BackgroundColor = System.Drawing.Color.White
        Me.DgvPickingTaskLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPickingTaskLines.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvPickingTaskLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPickingTaskLines.Location = New System.Drawing.Point(0, 107)
        Me.DgvPickingTaskLines.Name = "DgvPickingTaskLines"
        Me.DgvPickingTaskLines.RowHeadersVisible = False
        Me.DgvPickingTaskLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPickingTaskLines.Size = New System.Drawing.Size(1004, 370)
        Me.DgvPickingTaskLines.TabIndex = 41
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsUndoPicking, Me.TlsViewDistribution, Me.TlsManyUndoPicking, Me.TlsPrint})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(195, 114)
        '
        'TlsUndoPicking
        '
        Me.TlsUndoPicking.Name = "TlsUndoPicking"
        Me.TlsUndoPicking.Size = New System.Drawing.Size(194, 22)
        Me.TlsUndoPicking.Text = "UNDO PICKING"
        '
        'TlsViewDistribution
        '
        Me.TlsViewDistribution.Name = "TlsViewDistribution"
        Me.TlsViewDistribution.Size = New System.Drawing.Size(194, 22)
        Me.TlsViewDistribution.Text = "VIEW DISTRIBUTION"
        '
        'TlsManyUndoPicking
        '
        Me.TlsManyUndoPicking.Name = "TlsManyUndoPicking"
        Me.TlsManyUndoPicking.Size = New System.Drawing.Size(194, 22)
        Me.TlsManyUndoPicking.Text = "MANY UNDO PICKING"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotalValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotal, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 477)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1004, 30)
        Me.TableLayoutPanel2.TabIndex = 42
        '
        'LblTotalValue
        '
        Me.LblTotalValue.AutoSize = False
        Me.LblTotalValue.BackColor = System.Drawing.Color.White
        Me.LblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalValue.Location = New System.Drawing.Point(552, 0)
        Me.LblTotalValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotalValue.Name = "LblTotalValue"
        Me.LblTotalValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalValue.Size = New System.Drawing.Size(452, 30)
        Me.LblTotalValue.TabIndex = 22
        Me.LblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = False
        Me.LblTotal.BackColor = System.Drawing.Color.White
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(301, 0)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotal.Size = New System.Drawing.Size(251, 30)
        Me.LblTotal.TabIndex = 21
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(301, 30)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 25)
        Me.TlsDgvCount.Text = "Listo"
        '
        'TlsPrint
        '
        Me.TlsPrint.Name = "TlsPrint"
        Me.TlsPrint.Size = New System.Drawing.Size(194, 22)
        Me.TlsPrint.Text = "TlsPrint"
        '
        'QueryTobPickingTaskLinesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1004, 531)
        Me.ControlBox = False
        Me.Controls.Add(Me.DgvPickingTaskLines)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "QueryTobPickingTaskLinesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditPickingTaskLinesForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PnlHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DgvPickingTaskLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsView As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents OrdenarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarTodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OrdenarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DgvPickingTaskLines As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TlsUndoPicking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TlsViewDistribution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTotalValue As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlsManyUndoPicking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsPrint As System.Windows.Forms.ToolStripMenuItem
End Class
