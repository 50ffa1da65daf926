<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditBookingOrderForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditBookingOrderForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOrderValue = New System.Windows.Forms.Label()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.LblStatusValue = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblOrderIdValue = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnOrdersSupr = New System.Windows.Forms.Button()
        Me.BtnOrders = New System.Windows.Forms.Button()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.LblTotalValue = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelDCommands = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsView = New System.Windows.Forms.ToolStripSplitButton()
        Me.OrdenarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrdenarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDeletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsOpen = New System.Windows.Forms.ToolStripButton()
        Me.TlsFinishBooking = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsNew = New System.Windows.Forms.ToolStripButton()
        Me.TlsDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelDCommands.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(792, 110)
        Me.PanelHeader.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 32)
        Me.Panel2.TabIndex = 5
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderValue, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomerValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStatusValue, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStatus, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomer, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderIdValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(776, 61)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblOrderValue
        '
        Me.LblOrderValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderValue.AutoSize = False
        Me.LblOrderValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderValue.Location = New System.Drawing.Point(478, 2)
        Me.LblOrderValue.Margin = New System.Windows.Forms.Padding(4, 2, 12, 2)
        Me.LblOrderValue.Name = "LblOrderValue"
        Me.LblOrderValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderValue.Size = New System.Drawing.Size(194, 25)
        Me.LblOrderValue.TabIndex = 21
        Me.LblOrderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblCustomerValue, 2)
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(104, 32)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 12, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(228, 25)
        Me.LblCustomerValue.TabIndex = 22
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblStatusValue
        '
        Me.LblStatusValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusValue.AutoSize = False
        Me.LblStatusValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStatusValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStatusValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatusValue.Location = New System.Drawing.Point(478, 32)
        Me.LblStatusValue.Margin = New System.Windows.Forms.Padding(4, 2, 12, 2)
        Me.LblStatusValue.Name = "LblStatusValue"
        Me.LblStatusValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStatusValue.Size = New System.Drawing.Size(194, 25)
        Me.LblStatusValue.TabIndex = 23
        Me.LblStatusValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(79, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 30)
        Me.LblId.TabIndex = 6
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStatus
        '
        Me.LblStatus.AutoSize = True
        Me.LblStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStatus.Location = New System.Drawing.Point(421, 30)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(50, 31)
        Me.LblStatus.TabIndex = 5
        Me.LblStatus.Text = "STATUS"
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(425, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 30)
        Me.LblOrder.TabIndex = 2
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(29, 30)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 31)
        Me.LblCustomer.TabIndex = 4
        Me.LblCustomer.Text = "CUSTOMER"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderIdValue
        '
        Me.LblOrderIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOrderIdValue.AutoSize = False
        Me.LblOrderIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOrderIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOrderIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderIdValue.Location = New System.Drawing.Point(104, 2)
        Me.LblOrderIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 12, 2)
        Me.LblOrderIdValue.Name = "LblOrderIdValue"
        Me.LblOrderIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOrderIdValue.Size = New System.Drawing.Size(184, 25)
        Me.LblOrderIdValue.TabIndex = 50
        Me.LblOrderIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnOrdersSupr)
        Me.Panel5.Controls.Add(Me.BtnOrders)
        Me.Panel5.Location = New System.Drawing.Point(302, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(40, 24)
        Me.Panel5.TabIndex = 51
        '
        'BtnOrdersSupr
        '
        Me.BtnOrdersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnOrdersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnOrdersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOrdersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrdersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnOrdersSupr.Name = "BtnOrdersSupr"
        Me.BtnOrdersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnOrdersSupr.TabIndex = 4
        Me.BtnOrdersSupr.Text = "-"
        Me.BtnOrdersSupr.UseVisualStyleBackColor = True
        Me.BtnOrdersSupr.Visible = False
        '
        'BtnOrders
        '
        Me.BtnOrders.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnOrders.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnOrders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOrders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrders.Location = New System.Drawing.Point(0, 0)
        Me.BtnOrders.Name = "BtnOrders"
        Me.BtnOrders.Size = New System.Drawing.Size(30, 24)
        Me.BtnOrders.TabIndex = 4
        Me.BtnOrders.Text = "..."
        Me.BtnOrders.UseVisualStyleBackColor = True
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 549)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(792, 24)
        Me.PnlFooter.TabIndex = 18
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
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetail.Controls.Add(Me.DataGridView1)
        Me.PanelDetail.Controls.Add(Me.TableLayoutPanel2)
        Me.PanelDetail.Controls.Add(Me.PanelDCommands)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 110)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(792, 439)
        Me.PanelDetail.TabIndex = 19
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 27)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(784, 378)
        Me.DataGridView1.TabIndex = 5
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotal)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotalValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 405)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(784, 30)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = False
        Me.LblTotal.BackColor = System.Drawing.Color.White
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(235, 0)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotal.Size = New System.Drawing.Size(196, 30)
        Me.LblTotal.TabIndex = 21
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotalValue
        '
        Me.LblTotalValue.AutoSize = False
        Me.LblTotalValue.BackColor = System.Drawing.Color.White
        Me.LblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalValue.Location = New System.Drawing.Point(431, 0)
        Me.LblTotalValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotalValue.Name = "LblTotalValue"
        Me.LblTotalValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalValue.Size = New System.Drawing.Size(353, 30)
        Me.LblTotalValue.TabIndex = 22
        Me.LblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(235, 30)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 25)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PanelDCommands
        '
        Me.PanelDCommands.Controls.Add(Me.ToolStrip1)
        Me.PanelDCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDCommands.Location = New System.Drawing.Point(4, 4)
        Me.PanelDCommands.Name = "PanelDCommands"
        Me.PanelDCommands.Size = New System.Drawing.Size(784, 23)
        Me.PanelDCommands.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsView, Me.TlsOpen, Me.TlsFinishBooking, Me.ToolStripSeparator1, Me.TlsNew, Me.TlsDelete, Me.ToolStripSeparator2, Me.TlsRefresh, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 0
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
        Me.OrdenarToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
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
        Me.OrdenarToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.OrdenarToolStripMenuItem1.Text = "Order"
        '
        'ShowDeletedToolStripMenuItem
        '
        Me.ShowDeletedToolStripMenuItem.Name = "ShowDeletedToolStripMenuItem"
        Me.ShowDeletedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ShowDeletedToolStripMenuItem.Text = "ShowDeleted"
        '
        'TlsOpen
        '
        Me.TlsOpen.Image = CType(resources.GetObject("TlsOpen.Image"), System.Drawing.Image)
        Me.TlsOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.TlsOpen.Name = "TlsOpen"
        Me.TlsOpen.Size = New System.Drawing.Size(63, 22)
        Me.TlsOpen.Text = "Config"
        '
        'TlsFinishBooking
        '
        Me.TlsFinishBooking.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsFinishBooking.Image = CType(resources.GetObject("TlsFinishBooking.Image"), System.Drawing.Image)
        Me.TlsFinishBooking.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsFinishBooking.Name = "TlsFinishBooking"
        Me.TlsFinishBooking.Size = New System.Drawing.Size(102, 22)
        Me.TlsFinishBooking.Text = "FINISH BOOKING"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TlsNew
        '
        Me.TlsNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsNew.Image = CType(resources.GetObject("TlsNew.Image"), System.Drawing.Image)
        Me.TlsNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsNew.Name = "TlsNew"
        Me.TlsNew.Size = New System.Drawing.Size(96, 22)
        Me.TlsNew.Text = "RESERVE ORDER"
        '
        'TlsDelete
        '
        Me.TlsDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsDelete.Image = CType(resources.GetObject("TlsDelete.Image"), System.Drawing.Image)
        Me.TlsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsDelete.Name = "TlsDelete"
        Me.TlsDelete.Size = New System.Drawing.Size(101, 22)
        Me.TlsDelete.Text = "REVOKE RESERVE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TlsRefresh
        '
        Me.TlsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsRefresh.Image = CType(resources.GetObject("TlsRefresh.Image"), System.Drawing.Image)
        Me.TlsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsRefresh.Name = "TlsRefresh"
        Me.TlsRefresh.Size = New System.Drawing.Size(58, 22)
        Me.TlsRefresh.Text = "REFRESH"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'CreateEditBookingOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "CreateEditBookingOrderForm"
        Me.Text = "CreateEditBookingOrderForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelDCommands.ResumeLayout(False)
        Me.PanelDCommands.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblId As Label
    Friend WithEvents LblStatus As Label
    Friend WithEvents LblOrder As Label
    Friend WithEvents LblCustomer As Label
    Friend WithEvents LblOrderValue As Label
    Friend WithEvents LblCustomerValue As Label
    Friend WithEvents LblStatusValue As Label
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents PanelDetail As Panel
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents PanelDCommands As Panel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TlsView As ToolStripSplitButton
    Friend WithEvents OrdenarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MostrarTodoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents OrdenarToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ShowDeletedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TlsOpen As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TlsNew As ToolStripButton
    Friend WithEvents TlsDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TlsRefresh As ToolStripButton
    Friend WithEvents LblOrderIdValue As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents BtnOrdersSupr As Button
    Friend WithEvents BtnOrders As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblTotalValue As Label
    Friend WithEvents LblTotal As Label
    Friend WithEvents TlsFinishBooking As ToolStripButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TlsDgvCount As ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
End Class
