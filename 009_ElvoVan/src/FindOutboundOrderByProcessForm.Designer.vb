<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindOutboundOrderByProcessForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindOutboundOrderByProcessForm))
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.TxtServiceDateTo = New System.Windows.Forms.MaskedTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateMaxTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtServiceDateMaxFrom = New System.Windows.Forms.MaskedTextBox()
        Me.LblServiceDateMax = New System.Windows.Forms.Label()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlContainerNavigator = New System.Windows.Forms.Panel()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbCarrierType = New System.Windows.Forms.ComboBox()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.LblStore = New System.Windows.Forms.Label()
        Me.TxtTrackingNumber = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateMinTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtServiceDateMinFrom = New System.Windows.Forms.MaskedTextBox()
        Me.LblServiceDateMin = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.LblOutboundType = New System.Windows.Forms.Label()
        Me.CmbOutboundTypes = New System.Windows.Forms.ComboBox()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.CmbStores = New System.Windows.Forms.ComboBox()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.TxtDocument = New System.Windows.Forms.TextBox()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TxtServiceDateFrom = New System.Windows.Forms.MaskedTextBox()
        Me.TxtProcess = New System.Windows.Forms.TextBox()
        Me.LblCarrierType = New System.Windows.Forms.Label()
        Me.lblTrackingNumber = New System.Windows.Forms.Label()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetail.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PnlContainerNavigator.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = True
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDate.Location = New System.Drawing.Point(301, 112)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(53, 28)
        Me.LblServiceDate.TabIndex = 45
        Me.LblServiceDate.Text = "SERVICE DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtServiceDateTo
        '
        Me.TxtServiceDateTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateTo.Location = New System.Drawing.Point(78, 0)
        Me.TxtServiceDateTo.Mask = "00/00/0000"
        Me.TxtServiceDateTo.Name = "TxtServiceDateTo"
        Me.TxtServiceDateTo.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateTo.TabIndex = 11
        Me.TxtServiceDateTo.ValidatingType = GetType(Date)
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.TxtServiceDateMaxTo)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.TxtServiceDateMaxFrom)
        Me.Panel7.Location = New System.Drawing.Point(360, 143)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(169, 22)
        Me.Panel7.TabIndex = 50
        '
        'TxtServiceDateMaxTo
        '
        Me.TxtServiceDateMaxTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMaxTo.Location = New System.Drawing.Point(78, 0)
        Me.TxtServiceDateMaxTo.Mask = "00/00/0000"
        Me.TxtServiceDateMaxTo.Name = "TxtServiceDateMaxTo"
        Me.TxtServiceDateMaxTo.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateMaxTo.TabIndex = 15
        Me.TxtServiceDateMaxTo.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(68, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "-"
        '
        'TxtServiceDateMaxFrom
        '
        Me.TxtServiceDateMaxFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMaxFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateMaxFrom.Mask = "00/00/0000"
        Me.TxtServiceDateMaxFrom.Name = "TxtServiceDateMaxFrom"
        Me.TxtServiceDateMaxFrom.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateMaxFrom.TabIndex = 14
        Me.TxtServiceDateMaxFrom.ValidatingType = GetType(Date)
        '
        'LblServiceDateMax
        '
        Me.LblServiceDateMax.AutoSize = True
        Me.LblServiceDateMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMax.Location = New System.Drawing.Point(273, 140)
        Me.LblServiceDateMax.Name = "LblServiceDateMax"
        Me.LblServiceDateMax.Size = New System.Drawing.Size(81, 28)
        Me.LblServiceDateMax.TabIndex = 43
        Me.LblServiceDateMax.Text = "SERVICE_DATE_MAX"
        Me.LblServiceDateMax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbCity
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbCity, 2)
        Me.CmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCity.DropDownWidth = 180
        Me.CmbCity.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.Location = New System.Drawing.Point(360, 87)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(146, 21)
        Me.CmbCity.TabIndex = 8
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCity.Location = New System.Drawing.Point(323, 84)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(31, 28)
        Me.LblCity.TabIndex = 41
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSelect
        '
        Me.BtnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelect.Location = New System.Drawing.Point(464, 0)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(78, 28)
        Me.BtnSelect.TabIndex = 5
        Me.BtnSelect.Text = "SELECT"
        Me.BtnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelect.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(4, 44)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(542, 148)
        Me.DataGridView1.TabIndex = 7
        '
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetail.Controls.Add(Me.DataGridView1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip1)
        Me.PanelDetail.Controls.Add(Me.PnlContainerNavigator)
        Me.PanelDetail.Controls.Add(Me.Panel4)
        Me.PanelDetail.Location = New System.Drawing.Point(0, 279)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(550, 246)
        Me.PanelDetail.TabIndex = 33
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(4, 192)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(542, 22)
        Me.StatusStrip1.TabIndex = 32
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.PnlContainerNavigator.Size = New System.Drawing.Size(542, 40)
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
        Me.PnlNavigator.Size = New System.Drawing.Size(535, 36)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(34, 4)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(433, 28)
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
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRange.Location = New System.Drawing.Point(467, 4)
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
        Me.BtnNextRange.Location = New System.Drawing.Point(499, 4)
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
        Me.Panel4.Location = New System.Drawing.Point(4, 214)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(542, 28)
        Me.Panel4.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(68, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "-"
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
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(396, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 7
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(478, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(60, 30)
        Me.BtnClose.TabIndex = 8
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(546, 30)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 32)
        Me.Panel2.TabIndex = 5
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(554, 276)
        Me.PanelHeader.TabIndex = 31
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmbCarrierType, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcess, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStore, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTrackingNumber, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDateMin, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOutboundType, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbOutboundTypes, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomerValue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomer, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbStores, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDocument, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDocument, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchaseOrder, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchaseOrder, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDate, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDateMax, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbCity, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCity, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtProcess, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCarrierType, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTrackingNumber, 3, 6)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(535, 204)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'CmbCarrierType
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbCarrierType, 2)
        Me.CmbCarrierType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarrierType.DropDownWidth = 200
        Me.CmbCarrierType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCarrierType.FormattingEnabled = True
        Me.CmbCarrierType.Location = New System.Drawing.Point(95, 171)
        Me.CmbCarrierType.Name = "CmbCarrierType"
        Me.CmbCarrierType.Size = New System.Drawing.Size(171, 21)
        Me.CmbCarrierType.TabIndex = 58
        '
        'LblProcess
        '
        Me.LblProcess.AutoSize = True
        Me.LblProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcess.Location = New System.Drawing.Point(388, 28)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(58, 28)
        Me.LblProcess.TabIndex = 53
        Me.LblProcess.Text = "PROCESS"
        Me.LblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStore
        '
        Me.LblStore.AutoSize = True
        Me.LblStore.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblStore.Location = New System.Drawing.Point(45, 84)
        Me.LblStore.Name = "LblStore"
        Me.LblStore.Size = New System.Drawing.Size(44, 28)
        Me.LblStore.TabIndex = 40
        Me.LblStore.Text = "STORE"
        Me.LblStore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTrackingNumber
        '
        Me.TxtTrackingNumber.Location = New System.Drawing.Point(360, 171)
        Me.TxtTrackingNumber.Name = "TxtTrackingNumber"
        Me.TxtTrackingNumber.Size = New System.Drawing.Size(86, 20)
        Me.TxtTrackingNumber.TabIndex = 59
        '
        'Panel8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 2)
        Me.Panel8.Controls.Add(Me.TxtServiceDateMinTo)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.TxtServiceDateMinFrom)
        Me.Panel8.Location = New System.Drawing.Point(95, 143)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(158, 22)
        Me.Panel8.TabIndex = 48
        '
        'TxtServiceDateMinTo
        '
        Me.TxtServiceDateMinTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMinTo.Location = New System.Drawing.Point(78, 0)
        Me.TxtServiceDateMinTo.Mask = "00/00/0000"
        Me.TxtServiceDateMinTo.Name = "TxtServiceDateMinTo"
        Me.TxtServiceDateMinTo.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateMinTo.TabIndex = 13
        Me.TxtServiceDateMinTo.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(68, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "-"
        '
        'TxtServiceDateMinFrom
        '
        Me.TxtServiceDateMinFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateMinFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateMinFrom.Mask = "00/00/0000"
        Me.TxtServiceDateMinFrom.Name = "TxtServiceDateMinFrom"
        Me.TxtServiceDateMinFrom.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateMinFrom.TabIndex = 12
        Me.TxtServiceDateMinFrom.ValidatingType = GetType(Date)
        '
        'LblServiceDateMin
        '
        Me.LblServiceDateMin.AutoSize = True
        Me.LblServiceDateMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDateMin.Location = New System.Drawing.Point(8, 140)
        Me.LblServiceDateMin.Name = "LblServiceDateMin"
        Me.LblServiceDateMin.Size = New System.Drawing.Size(81, 28)
        Me.LblServiceDateMin.TabIndex = 42
        Me.LblServiceDateMin.Text = "SERVICE_DATE_MIN"
        Me.LblServiceDateMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(71, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 4
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtId
        '
        Me.TxtId.Location = New System.Drawing.Point(95, 3)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(80, 20)
        Me.TxtId.TabIndex = 1
        '
        'LblOutboundType
        '
        Me.LblOutboundType.AutoSize = True
        Me.LblOutboundType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOutboundType.Location = New System.Drawing.Point(20, 28)
        Me.LblOutboundType.Name = "LblOutboundType"
        Me.LblOutboundType.Size = New System.Drawing.Size(69, 28)
        Me.LblOutboundType.TabIndex = 43
        Me.LblOutboundType.Text = "OUTBOUND TYPES"
        Me.LblOutboundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbOutboundTypes
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbOutboundTypes, 3)
        Me.CmbOutboundTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOutboundTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbOutboundTypes.FormattingEnabled = True
        Me.CmbOutboundTypes.Location = New System.Drawing.Point(95, 31)
        Me.CmbOutboundTypes.Name = "CmbOutboundTypes"
        Me.CmbOutboundTypes.Size = New System.Drawing.Size(257, 21)
        Me.CmbOutboundTypes.TabIndex = 4
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblCustomerValue, 3)
        Me.LblCustomerValue.Location = New System.Drawing.Point(96, 58)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCustomerValue.Size = New System.Drawing.Size(257, 24)
        Me.LblCustomerValue.TabIndex = 37
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(21, 56)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(68, 28)
        Me.LblCustomer.TabIndex = 38
        Me.LblCustomer.Text = "CUSTOMER"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel5.Controls.Add(Me.BtnCustomers)
        Me.Panel5.Location = New System.Drawing.Point(359, 58)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(82, 24)
        Me.Panel5.TabIndex = 36
        '
        'BtnCustomersSupr
        '
        Me.BtnCustomersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCustomersSupr.Name = "BtnCustomersSupr"
        Me.BtnCustomersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomersSupr.TabIndex = 4
        Me.BtnCustomersSupr.Text = "-"
        Me.BtnCustomersSupr.UseVisualStyleBackColor = True
        Me.BtnCustomersSupr.Visible = False
        '
        'BtnCustomers
        '
        Me.BtnCustomers.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomers.Location = New System.Drawing.Point(0, 0)
        Me.BtnCustomers.Name = "BtnCustomers"
        Me.BtnCustomers.Size = New System.Drawing.Size(30, 24)
        Me.BtnCustomers.TabIndex = 6
        Me.BtnCustomers.Text = "..."
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(47, 112)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 40
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbState, 2)
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.DropDownWidth = 200
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(95, 115)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(171, 21)
        Me.CmbState.TabIndex = 9
        '
        'CmbStores
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbStores, 2)
        Me.CmbStores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStores.DropDownWidth = 240
        Me.CmbStores.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStores.FormattingEnabled = True
        Me.CmbStores.Location = New System.Drawing.Point(95, 87)
        Me.CmbStores.Name = "CmbStores"
        Me.CmbStores.Size = New System.Drawing.Size(171, 21)
        Me.CmbStores.TabIndex = 7
        '
        'LblDocument
        '
        Me.LblDocument.AutoSize = True
        Me.LblDocument.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument.Location = New System.Drawing.Point(220, 0)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(46, 28)
        Me.LblDocument.TabIndex = 41
        Me.LblDocument.Text = "ORDER"
        Me.LblDocument.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDocument
        '
        Me.TxtDocument.Location = New System.Drawing.Point(272, 3)
        Me.TxtDocument.Name = "TxtDocument"
        Me.TxtDocument.Size = New System.Drawing.Size(80, 20)
        Me.TxtDocument.TabIndex = 2
        '
        'LblPurchaseOrder
        '
        Me.LblPurchaseOrder.AutoSize = True
        Me.LblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchaseOrder.Location = New System.Drawing.Point(366, 0)
        Me.LblPurchaseOrder.Name = "LblPurchaseOrder"
        Me.LblPurchaseOrder.Size = New System.Drawing.Size(80, 28)
        Me.LblPurchaseOrder.TabIndex = 52
        Me.LblPurchaseOrder.Text = "PURCHASE_ORDER"
        Me.LblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPurchaseOrder
        '
        Me.TxtPurchaseOrder.Location = New System.Drawing.Point(452, 3)
        Me.TxtPurchaseOrder.Name = "TxtPurchaseOrder"
        Me.TxtPurchaseOrder.Size = New System.Drawing.Size(79, 20)
        Me.TxtPurchaseOrder.TabIndex = 3
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Controls.Add(Me.TxtServiceDateTo)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.TxtServiceDateFrom)
        Me.Panel6.Location = New System.Drawing.Point(360, 115)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(169, 22)
        Me.Panel6.TabIndex = 49
        '
        'TxtServiceDateFrom
        '
        Me.TxtServiceDateFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtServiceDateFrom.Location = New System.Drawing.Point(0, 0)
        Me.TxtServiceDateFrom.Mask = "00/00/0000"
        Me.TxtServiceDateFrom.Name = "TxtServiceDateFrom"
        Me.TxtServiceDateFrom.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDateFrom.TabIndex = 10
        Me.TxtServiceDateFrom.ValidatingType = GetType(Date)
        '
        'TxtProcess
        '
        Me.TxtProcess.Location = New System.Drawing.Point(452, 31)
        Me.TxtProcess.Name = "TxtProcess"
        Me.TxtProcess.Size = New System.Drawing.Size(79, 20)
        Me.TxtProcess.TabIndex = 54
        '
        'LblCarrierType
        '
        Me.LblCarrierType.AutoSize = True
        Me.LblCarrierType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCarrierType.Location = New System.Drawing.Point(3, 168)
        Me.LblCarrierType.Name = "LblCarrierType"
        Me.LblCarrierType.Size = New System.Drawing.Size(86, 36)
        Me.LblCarrierType.TabIndex = 56
        Me.LblCarrierType.Text = "CARRIER TYPE"
        Me.LblCarrierType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTrackingNumber
        '
        Me.lblTrackingNumber.AutoSize = True
        Me.lblTrackingNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrackingNumber.Location = New System.Drawing.Point(272, 168)
        Me.lblTrackingNumber.Name = "lblTrackingNumber"
        Me.lblTrackingNumber.Size = New System.Drawing.Size(82, 36)
        Me.lblTrackingNumber.TabIndex = 57
        Me.lblTrackingNumber.Text = "TRACKING NUMBER"
        Me.lblTrackingNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel3.Location = New System.Drawing.Point(0, 528)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(554, 24)
        Me.Panel3.TabIndex = 32
        '
        'FindOutboundOrderByProcessForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(554, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FindOutboundOrderByProcessForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FindOutboundOrderByProcessForm"
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PnlContainerNavigator.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblServiceDate As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDateTo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblStore As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TxtServiceDateMinTo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDateMinFrom As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblServiceDateMin As System.Windows.Forms.Label
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents LblOutboundType As System.Windows.Forms.Label
    Friend WithEvents CmbOutboundTypes As System.Windows.Forms.ComboBox
    Friend WithEvents LblCustomerValue As System.Windows.Forms.Label
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnCustomersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCustomers As System.Windows.Forms.Button
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStores As System.Windows.Forms.ComboBox
    Friend WithEvents LblDocument As System.Windows.Forms.Label
    Friend WithEvents TxtDocument As System.Windows.Forms.TextBox
    Friend WithEvents LblPurchaseOrder As System.Windows.Forms.Label
    Friend WithEvents TxtPurchaseOrder As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDateFrom As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblServiceDateMax As System.Windows.Forms.Label
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDateMaxTo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDateMaxFrom As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PnlContainerNavigator As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblProcess As System.Windows.Forms.Label
    Friend WithEvents TxtProcess As System.Windows.Forms.TextBox
    Friend WithEvents CmbCarrierType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtTrackingNumber As System.Windows.Forms.TextBox
    Friend WithEvents LblCarrierType As System.Windows.Forms.Label
    Friend WithEvents lblTrackingNumber As System.Windows.Forms.Label
End Class
