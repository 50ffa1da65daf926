<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindSubstituteItemsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindSubstituteItemsForm))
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
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTypeItem = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.CmbTypeItem = New System.Windows.Forms.ComboBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.GrpProductBase = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblBaseQty = New System.Windows.Forms.Label()
        Me.LblBaseSku = New System.Windows.Forms.Label()
        Me.LblBaseDescription = New System.Windows.Forms.Label()
        Me.LblBaseSkuValue = New System.Windows.Forms.Label()
        Me.LblBaseDescriptionValue = New System.Windows.Forms.Label()
        Me.LblBaseQtyValue = New System.Windows.Forms.Label()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlAddedItem = New System.Windows.Forms.Panel()
        Me.DgvAddedItem = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.TlsAddItems = New System.Windows.Forms.StatusStrip()
        Me.TlsAddToList = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblTotalValue = New System.Windows.Forms.Label()
        Me.PnlHeadToList = New System.Windows.Forms.Panel()
        Me.LblItemToList = New System.Windows.Forms.Label()
        Me.PnlBtnSelect = New System.Windows.Forms.Panel()
        Me.BtnDeleted = New System.Windows.Forms.Button()
        Me.PanelDetail.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.PnlContainerNavigator.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpProductBase.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlAddedItem.SuspendLayout()
        CType(Me.DgvAddedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TlsAddItems.SuspendLayout()
        Me.PnlHeadToList.SuspendLayout()
        Me.PnlBtnSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetail.Controls.Add(Me.DataGridView1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip2)
        Me.PanelDetail.Controls.Add(Me.PnlContainerNavigator)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 163)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(564, 293)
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
        Me.DataGridView1.Size = New System.Drawing.Size(556, 223)
        Me.DataGridView1.TabIndex = 5
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.White
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(4, 267)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(556, 22)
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
        Me.PnlContainerNavigator.Size = New System.Drawing.Size(556, 40)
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
        Me.PnlNavigator.Size = New System.Drawing.Size(550, 36)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(34, 4)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(448, 28)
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
        Me.BtnPreviousRange.Location = New System.Drawing.Point(482, 4)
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
        Me.BtnNextRange.Location = New System.Drawing.Point(514, 4)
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
        'BtnAdd
        '
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAdd.Location = New System.Drawing.Point(0, 0)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(115, 30)
        Me.BtnAdd.TabIndex = 6
        Me.BtnAdd.Text = "ADD TO LIST"
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'BtnSelect
        '
        Me.BtnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelect.Location = New System.Drawing.Point(480, 0)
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
        Me.PanelHeader.Size = New System.Drawing.Size(564, 163)
        Me.PanelHeader.TabIndex = 18
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnAdd)
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(556, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(386, 0)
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
        Me.BtnCancel.Location = New System.Drawing.Point(468, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 30)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(556, 32)
        Me.Panel2.TabIndex = 5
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
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 296.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTypeItem, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTypeItem, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpProductBase, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(540, 89)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblTypeItem
        '
        Me.LblTypeItem.AutoSize = True
        Me.LblTypeItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTypeItem.Location = New System.Drawing.Point(30, 56)
        Me.LblTypeItem.Name = "LblTypeItem"
        Me.LblTypeItem.Size = New System.Drawing.Size(64, 33)
        Me.LblTypeItem.TabIndex = 8
        Me.LblTypeItem.Text = "TYPE ITEM"
        Me.LblTypeItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(100, 3)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(137, 20)
        Me.TxtSku.TabIndex = 1
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(14, 28)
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
        Me.LblSku.Location = New System.Drawing.Point(65, 0)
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
        Me.CmbTypeItem.Location = New System.Drawing.Point(100, 59)
        Me.CmbTypeItem.Name = "CmbTypeItem"
        Me.CmbTypeItem.Size = New System.Drawing.Size(137, 21)
        Me.CmbTypeItem.TabIndex = 3
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(100, 31)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(137, 20)
        Me.TxtDescription.TabIndex = 2
        '
        'GrpProductBase
        '
        Me.GrpProductBase.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpProductBase.Location = New System.Drawing.Point(247, 3)
        Me.GrpProductBase.Name = "GrpProductBase"
        Me.TableLayoutPanel1.SetRowSpan(Me.GrpProductBase, 3)
        Me.GrpProductBase.Size = New System.Drawing.Size(290, 83)
        Me.GrpProductBase.TabIndex = 9
        Me.GrpProductBase.TabStop = False
        Me.GrpProductBase.Text = "ProductBase"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.39437!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.60564!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseQty, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseSku, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseDescription, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseSkuValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseDescriptionValue, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblBaseQtyValue, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(284, 64)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LblBaseQty
        '
        Me.LblBaseQty.AutoSize = True
        Me.LblBaseQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblBaseQty.Location = New System.Drawing.Point(60, 44)
        Me.LblBaseQty.Name = "LblBaseQty"
        Me.LblBaseQty.Size = New System.Drawing.Size(29, 22)
        Me.LblBaseQty.TabIndex = 7
        Me.LblBaseQty.Text = "QTY"
        Me.LblBaseQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBaseSku
        '
        Me.LblBaseSku.AutoSize = True
        Me.LblBaseSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblBaseSku.Location = New System.Drawing.Point(60, 0)
        Me.LblBaseSku.Name = "LblBaseSku"
        Me.LblBaseSku.Size = New System.Drawing.Size(29, 22)
        Me.LblBaseSku.TabIndex = 5
        Me.LblBaseSku.Text = "SKU"
        Me.LblBaseSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBaseDescription
        '
        Me.LblBaseDescription.AutoSize = True
        Me.LblBaseDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblBaseDescription.Location = New System.Drawing.Point(9, 22)
        Me.LblBaseDescription.Name = "LblBaseDescription"
        Me.LblBaseDescription.Size = New System.Drawing.Size(80, 22)
        Me.LblBaseDescription.TabIndex = 6
        Me.LblBaseDescription.Text = "DESCRIPTION"
        Me.LblBaseDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBaseSkuValue
        '
        Me.LblBaseSkuValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBaseSkuValue.AutoSize = True
        Me.LblBaseSkuValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBaseSkuValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBaseSkuValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaseSkuValue.Location = New System.Drawing.Point(96, 3)
        Me.LblBaseSkuValue.Margin = New System.Windows.Forms.Padding(4, 3, 4, 4)
        Me.LblBaseSkuValue.Name = "LblBaseSkuValue"
        Me.LblBaseSkuValue.Size = New System.Drawing.Size(184, 15)
        Me.LblBaseSkuValue.TabIndex = 17
        Me.LblBaseSkuValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBaseDescriptionValue
        '
        Me.LblBaseDescriptionValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBaseDescriptionValue.AutoSize = True
        Me.LblBaseDescriptionValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBaseDescriptionValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBaseDescriptionValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaseDescriptionValue.Location = New System.Drawing.Point(96, 25)
        Me.LblBaseDescriptionValue.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LblBaseDescriptionValue.Name = "LblBaseDescriptionValue"
        Me.LblBaseDescriptionValue.Size = New System.Drawing.Size(184, 15)
        Me.LblBaseDescriptionValue.TabIndex = 18
        Me.LblBaseDescriptionValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBaseQtyValue
        '
        Me.LblBaseQtyValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBaseQtyValue.AutoSize = True
        Me.LblBaseQtyValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBaseQtyValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBaseQtyValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaseQtyValue.Location = New System.Drawing.Point(96, 47)
        Me.LblBaseQtyValue.Margin = New System.Windows.Forms.Padding(4, 3, 4, 4)
        Me.LblBaseQtyValue.Name = "LblBaseQtyValue"
        Me.LblBaseQtyValue.Size = New System.Drawing.Size(184, 15)
        Me.LblBaseQtyValue.TabIndex = 19
        Me.LblBaseQtyValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Panel3.Location = New System.Drawing.Point(0, 656)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(564, 24)
        Me.Panel3.TabIndex = 17
        '
        'PnlAddedItem
        '
        Me.PnlAddedItem.BackColor = System.Drawing.Color.Tan
        Me.PnlAddedItem.Controls.Add(Me.DgvAddedItem)
        Me.PnlAddedItem.Controls.Add(Me.TableLayoutPanel2)
        Me.PnlAddedItem.Controls.Add(Me.PnlHeadToList)
        Me.PnlAddedItem.Controls.Add(Me.PnlBtnSelect)
        Me.PnlAddedItem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlAddedItem.Location = New System.Drawing.Point(0, 456)
        Me.PnlAddedItem.Name = "PnlAddedItem"
        Me.PnlAddedItem.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlAddedItem.Size = New System.Drawing.Size(564, 200)
        Me.PnlAddedItem.TabIndex = 20
        '
        'DgvAddedItem
        '
        Me.DgvAddedItem.BackgroundColor = System.Drawing.Color.White
        Me.DgvAddedItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAddedItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAddedItem.Location = New System.Drawing.Point(3, 25)
        Me.DgvAddedItem.Name = "DgvAddedItem"
        Me.DgvAddedItem.Size = New System.Drawing.Size(558, 124)
        Me.DgvAddedItem.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotal, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TlsAddItems, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotalValue, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 149)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(558, 22)
        Me.TableLayoutPanel2.TabIndex = 35
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = False
        Me.LblTotal.BackColor = System.Drawing.Color.White
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(167, 0)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotal.Size = New System.Drawing.Size(223, 24)
        Me.LblTotal.TabIndex = 34
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TlsAddItems
        '
        Me.TlsAddItems.BackColor = System.Drawing.Color.White
        Me.TlsAddItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlsAddItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsAddToList})
        Me.TlsAddItems.Location = New System.Drawing.Point(0, 0)
        Me.TlsAddItems.Name = "TlsAddItems"
        Me.TlsAddItems.Size = New System.Drawing.Size(167, 24)
        Me.TlsAddItems.TabIndex = 33
        Me.TlsAddItems.Text = "StatusStrip1"
        '
        'TlsAddToList
        '
        Me.TlsAddToList.Name = "TlsAddToList"
        Me.TlsAddToList.Size = New System.Drawing.Size(32, 19)
        Me.TlsAddToList.Text = "Listo"
        '
        'LblTotalValue
        '
        Me.LblTotalValue.AutoSize = False
        Me.LblTotalValue.BackColor = System.Drawing.Color.White
        Me.LblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalValue.Location = New System.Drawing.Point(390, 0)
        Me.LblTotalValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotalValue.Name = "LblTotalValue"
        Me.LblTotalValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalValue.Size = New System.Drawing.Size(168, 24)
        Me.LblTotalValue.TabIndex = 35
        Me.LblTotalValue.Text = "0"
        Me.LblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlHeadToList
        '
        Me.PnlHeadToList.BackColor = System.Drawing.Color.Tan
        Me.PnlHeadToList.Controls.Add(Me.LblItemToList)
        Me.PnlHeadToList.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeadToList.Location = New System.Drawing.Point(3, 3)
        Me.PnlHeadToList.Name = "PnlHeadToList"
        Me.PnlHeadToList.Size = New System.Drawing.Size(558, 22)
        Me.PnlHeadToList.TabIndex = 34
        '
        'LblItemToList
        '
        Me.LblItemToList.AutoSize = True
        Me.LblItemToList.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblItemToList.Location = New System.Drawing.Point(0, 0)
        Me.LblItemToList.Name = "LblItemToList"
        Me.LblItemToList.Size = New System.Drawing.Size(56, 13)
        Me.LblItemToList.TabIndex = 0
        Me.LblItemToList.Text = "ItemToList"
        '
        'PnlBtnSelect
        '
        Me.PnlBtnSelect.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBtnSelect.Controls.Add(Me.BtnDeleted)
        Me.PnlBtnSelect.Controls.Add(Me.BtnSelect)
        Me.PnlBtnSelect.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBtnSelect.Location = New System.Drawing.Point(3, 171)
        Me.PnlBtnSelect.Name = "PnlBtnSelect"
        Me.PnlBtnSelect.Size = New System.Drawing.Size(558, 26)
        Me.PnlBtnSelect.TabIndex = 0
        '
        'BtnDeleted
        '
        Me.BtnDeleted.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDeleted.Location = New System.Drawing.Point(0, 0)
        Me.BtnDeleted.Name = "BtnDeleted"
        Me.BtnDeleted.Size = New System.Drawing.Size(78, 26)
        Me.BtnDeleted.TabIndex = 6
        Me.BtnDeleted.Text = "DELETED"
        Me.BtnDeleted.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDeleted.UseVisualStyleBackColor = True
        '
        'FindSubstituteItemsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(564, 680)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PnlAddedItem)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.Name = "FindSubstituteItemsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QueryModalTmtItemsForm"
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.PnlContainerNavigator.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpProductBase.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlAddedItem.ResumeLayout(False)
        CType(Me.DgvAddedItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TlsAddItems.ResumeLayout(False)
        Me.TlsAddItems.PerformLayout()
        Me.PnlHeadToList.ResumeLayout(False)
        Me.PnlHeadToList.PerformLayout()
        Me.PnlBtnSelect.ResumeLayout(False)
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
    Friend WithEvents PnlContainerNavigator As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlAddedItem As System.Windows.Forms.Panel
    Friend WithEvents PnlBtnSelect As System.Windows.Forms.Panel
    Friend WithEvents DgvAddedItem As System.Windows.Forms.DataGridView
    Friend WithEvents TlsAddItems As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsAddToList As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtnDeleted As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents PnlHeadToList As System.Windows.Forms.Panel
    Friend WithEvents LblItemToList As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents LblTotalValue As System.Windows.Forms.Label
    Friend WithEvents GrpProductBase As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblBaseQty As System.Windows.Forms.Label
    Friend WithEvents LblBaseSku As System.Windows.Forms.Label
    Friend WithEvents LblBaseDescription As System.Windows.Forms.Label
    Friend WithEvents LblBaseSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblBaseDescriptionValue As System.Windows.Forms.Label
    Friend WithEvents LblBaseQtyValue As System.Windows.Forms.Label
End Class
