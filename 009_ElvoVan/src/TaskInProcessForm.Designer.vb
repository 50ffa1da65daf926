<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskInProcessForm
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskInProcessForm))
        PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTaksId = New System.Windows.Forms.Label()
        Me.LblUserLbl = New System.Windows.Forms.Label()
        Me.LblTaskIdValue = New System.Windows.Forms.Label()
        Me.LblUserNameValue = New System.Windows.Forms.Label()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpLpn = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LlbLpn = New System.Windows.Forms.Label()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.BtnSearchLpn = New System.Windows.Forms.Button()
        Me.LblLpnLocation = New System.Windows.Forms.Label()
        Me.LblInterfaceLpn = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DgvItems = New System.Windows.Forms.DataGridView()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LblRangeLpn = New System.Windows.Forms.Label()
        Me.BtnPreviousRangeLpn = New System.Windows.Forms.Button()
        Me.BtnNextRangeLpn = New System.Windows.Forms.Button()
        Me.BtnRefreshLpn = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblLpnCodeValue = New System.Windows.Forms.Label()
        Me.BtnOpen = New System.Windows.Forms.Button()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.GrpPickingTaskLines = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DgvPkTaskLines = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        PanelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GrpLpn.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GrpPickingTaskLines.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DgvPkTaskLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        PanelHeader.BackColor = System.Drawing.Color.Transparent
        PanelHeader.Controls.Add(Me.Panel2)
        PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        PanelHeader.Location = New System.Drawing.Point(0, 0)
        PanelHeader.Name = "PanelHeader"
        PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        PanelHeader.Size = New System.Drawing.Size(884, 80)
        PanelHeader.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(876, 32)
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
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 134.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaksId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserLbl, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskIdValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUserNameValue, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(854, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblTaksId
        '
        Me.LblTaksId.AutoSize = True
        Me.LblTaksId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaksId.Location = New System.Drawing.Point(81, 0)
        Me.LblTaksId.Name = "LblTaksId"
        Me.LblTaksId.Size = New System.Drawing.Size(49, 29)
        Me.LblTaksId.TabIndex = 5
        Me.LblTaksId.Text = "TAKS ID"
        Me.LblTaksId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUserLbl
        '
        Me.LblUserLbl.AutoSize = True
        Me.LblUserLbl.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUserLbl.Location = New System.Drawing.Point(324, 0)
        Me.LblUserLbl.Name = "LblUserLbl"
        Me.LblUserLbl.Size = New System.Drawing.Size(71, 29)
        Me.LblUserLbl.TabIndex = 6
        Me.LblUserLbl.Text = "USER NAME"
        Me.LblUserLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaskIdValue
        '
        Me.LblTaskIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaskIdValue.AutoSize = False
        Me.LblTaskIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTaskIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTaskIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaskIdValue.Location = New System.Drawing.Point(137, 2)
        Me.LblTaskIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 8, 2)
        Me.LblTaskIdValue.Name = "LblTaskIdValue"
        Me.LblTaskIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTaskIdValue.Size = New System.Drawing.Size(122, 25)
        Me.LblTaskIdValue.TabIndex = 20
        Me.LblTaskIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUserNameValue
        '
        Me.LblUserNameValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserNameValue.AutoSize = False
        Me.LblUserNameValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblUserNameValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserNameValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserNameValue.Location = New System.Drawing.Point(402, 2)
        Me.LblUserNameValue.Margin = New System.Windows.Forms.Padding(4, 2, 8, 2)
        Me.LblUserNameValue.Name = "LblUserNameValue"
        Me.LblUserNameValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblUserNameValue.Size = New System.Drawing.Size(133, 25)
        Me.LblUserNameValue.TabIndex = 21
        Me.LblUserNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRange)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Controls.Add(Me.BtnRefresh)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlNavigator.Location = New System.Drawing.Point(62, 0)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(421, 27)
        Me.PnlNavigator.TabIndex = 24
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRange.Location = New System.Drawing.Point(46, 0)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(319, 27)
        Me.LblRange.TabIndex = 26
        Me.LblRange.Text = "11550-11600 de 12000"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPreviousRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRange.Location = New System.Drawing.Point(365, 0)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(28, 27)
        Me.BtnPreviousRange.TabIndex = 25
        Me.BtnPreviousRange.Text = "<"
        Me.BtnPreviousRange.UseVisualStyleBackColor = True
        '
        'BtnNextRange
        '
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnNextRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNextRange.Location = New System.Drawing.Point(393, 0)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(28, 27)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        Me.BtnNextRange.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Enabled = False
        Me.BtnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ImageIndex = 0
        Me.BtnRefresh.ImageList = Me.ImageList1
        Me.BtnRefresh.Location = New System.Drawing.Point(3, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(37, 27)
        Me.BtnRefresh.TabIndex = 23
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(884, 401)
        Me.Panel1.TabIndex = 26
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.68539!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.314609!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 344.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GrpLpn, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GrpPickingTaskLines, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnAdd, 1, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 175.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(884, 401)
        Me.TableLayoutPanel4.TabIndex = 28
        '
        'GrpLpn
        '
        Me.GrpLpn.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpLpn.Controls.Add(Me.Panel6)
        Me.GrpLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLpn.Location = New System.Drawing.Point(542, 3)
        Me.GrpLpn.Name = "GrpLpn"
        Me.TableLayoutPanel4.SetRowSpan(Me.GrpLpn, 3)
        Me.GrpLpn.Size = New System.Drawing.Size(339, 395)
        Me.GrpLpn.TabIndex = 26
        Me.GrpLpn.TabStop = False
        Me.GrpLpn.Text = "Info LPN"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LlbLpn, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtLpnCode, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnSearchLpn, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblLpnLocation, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblInterfaceLpn, 2, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(7, 16)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(261, 52)
        Me.TableLayoutPanel3.TabIndex = 27
        '
        'LlbLpn
        '
        Me.LlbLpn.AutoSize = True
        Me.LlbLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LlbLpn.Location = New System.Drawing.Point(53, 0)
        Me.LlbLpn.Name = "LlbLpn"
        Me.LlbLpn.Size = New System.Drawing.Size(28, 27)
        Me.LlbLpn.TabIndex = 7
        Me.LlbLpn.Text = "LPN"
        Me.LlbLpn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Location = New System.Drawing.Point(87, 3)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(121, 20)
        Me.TxtLpnCode.TabIndex = 8
        '
        'BtnSearchLpn
        '
        Me.BtnSearchLpn.Image = CType(resources.GetObject("BtnSearchLpn.Image"), System.Drawing.Image)
        Me.BtnSearchLpn.Location = New System.Drawing.Point(214, 1)
        Me.BtnSearchLpn.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnSearchLpn.Name = "BtnSearchLpn"
        Me.BtnSearchLpn.Size = New System.Drawing.Size(37, 25)
        Me.BtnSearchLpn.TabIndex = 1011
        Me.BtnSearchLpn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearchLpn.UseVisualStyleBackColor = True
        '
        'LblLpnLocation
        '
        Me.LblLpnLocation.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.LblLpnLocation, 2)
        Me.LblLpnLocation.Location = New System.Drawing.Point(3, 27)
        Me.LblLpnLocation.Name = "LblLpnLocation"
        Me.LblLpnLocation.Size = New System.Drawing.Size(61, 13)
        Me.LblLpnLocation.TabIndex = 1012
        Me.LblLpnLocation.Text = "LOCATION"
        '
        'LblInterfaceLpn
        '
        Me.LblInterfaceLpn.AutoSize = True
        Me.LblInterfaceLpn.Location = New System.Drawing.Point(216, 27)
        Me.LblInterfaceLpn.Name = "LblInterfaceLpn"
        Me.LblInterfaceLpn.Size = New System.Drawing.Size(25, 13)
        Me.LblInterfaceLpn.TabIndex = 1013
        Me.LblInterfaceLpn.Text = "INT"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.DgvItems)
        Me.Panel6.Controls.Add(Me.StatusStrip2)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Panel9)
        Me.Panel6.Controls.Add(Me.ToolStrip2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 72)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(333, 320)
        Me.Panel6.TabIndex = 26
        '
        'DgvItems
        '
        Me.DgvItems.BackgroundColor = System.Drawing.Color.White
        Me.DgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvItems.Location = New System.Drawing.Point(0, 25)
        Me.DgvItems.Name = "DgvItems"
        Me.DgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvItems.Size = New System.Drawing.Size(333, 215)
        Me.DgvItems.TabIndex = 7
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.White
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 240)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(333, 22)
        Me.StatusStrip2.TabIndex = 28
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel1.Text = "Listo"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.BtnRefreshLpn)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 262)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(333, 26)
        Me.Panel7.TabIndex = 27
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LblRangeLpn)
        Me.Panel8.Controls.Add(Me.BtnPreviousRangeLpn)
        Me.Panel8.Controls.Add(Me.BtnNextRangeLpn)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(61, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(272, 26)
        Me.Panel8.TabIndex = 24
        '
        'LblRangeLpn
        '
        Me.LblRangeLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRangeLpn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRangeLpn.Location = New System.Drawing.Point(0, 0)
        Me.LblRangeLpn.Name = "LblRangeLpn"
        Me.LblRangeLpn.Size = New System.Drawing.Size(216, 26)
        Me.LblRangeLpn.TabIndex = 26
        Me.LblRangeLpn.Text = "1150-1160 de 1200"
        Me.LblRangeLpn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPreviousRangeLpn
        '
        Me.BtnPreviousRangeLpn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPreviousRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRangeLpn.Enabled = False
        Me.BtnPreviousRangeLpn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPreviousRangeLpn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviousRangeLpn.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreviousRangeLpn.Location = New System.Drawing.Point(216, 0)
        Me.BtnPreviousRangeLpn.Name = "BtnPreviousRangeLpn"
        Me.BtnPreviousRangeLpn.Size = New System.Drawing.Size(28, 26)
        Me.BtnPreviousRangeLpn.TabIndex = 25
        Me.BtnPreviousRangeLpn.Text = "<"
        Me.BtnPreviousRangeLpn.UseVisualStyleBackColor = False
        '
        'BtnNextRangeLpn
        '
        Me.BtnNextRangeLpn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnNextRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRangeLpn.Enabled = False
        Me.BtnNextRangeLpn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnNextRangeLpn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextRangeLpn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNextRangeLpn.Location = New System.Drawing.Point(244, 0)
        Me.BtnNextRangeLpn.Name = "BtnNextRangeLpn"
        Me.BtnNextRangeLpn.Size = New System.Drawing.Size(28, 26)
        Me.BtnNextRangeLpn.TabIndex = 24
        Me.BtnNextRangeLpn.Text = ">"
        Me.BtnNextRangeLpn.UseVisualStyleBackColor = False
        '
        'BtnRefreshLpn
        '
        Me.BtnRefreshLpn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnRefreshLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRefreshLpn.Enabled = False
        Me.BtnRefreshLpn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRefreshLpn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefreshLpn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshLpn.ImageIndex = 0
        Me.BtnRefreshLpn.ImageList = Me.ImageList1
        Me.BtnRefreshLpn.Location = New System.Drawing.Point(0, 0)
        Me.BtnRefreshLpn.Name = "BtnRefreshLpn"
        Me.BtnRefreshLpn.Size = New System.Drawing.Size(33, 26)
        Me.BtnRefreshLpn.TabIndex = 23
        Me.BtnRefreshLpn.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 288)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(333, 32)
        Me.Panel9.TabIndex = 10
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnClose, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLpnCodeValue, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnOpen, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(333, 32)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClose.Location = New System.Drawing.Point(267, 1)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(65, 30)
        Me.BtnClose.TabIndex = 32
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        Me.BtnClose.Visible = False
        '
        'LblLpnCodeValue
        '
        Me.LblLpnCodeValue.AutoSize = True
        Me.LblLpnCodeValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLpnCodeValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLpnCodeValue.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.LblLpnCodeValue.Location = New System.Drawing.Point(69, 0)
        Me.LblLpnCodeValue.Name = "LblLpnCodeValue"
        Me.LblLpnCodeValue.Size = New System.Drawing.Size(194, 32)
        Me.LblLpnCodeValue.TabIndex = 30
        Me.LblLpnCodeValue.Text = "LpnCode"
        Me.LblLpnCodeValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnOpen
        '
        Me.BtnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnOpen.Location = New System.Drawing.Point(1, 1)
        Me.BtnOpen.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(64, 30)
        Me.BtnOpen.TabIndex = 31
        Me.BtnOpen.Text = "Open"
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(333, 25)
        Me.ToolStrip2.TabIndex = 9
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripButton1.Text = "Refresh"
        '
        'GrpPickingTaskLines
        '
        Me.GrpPickingTaskLines.Controls.Add(Me.Panel5)
        Me.GrpPickingTaskLines.Controls.Add(Me.Panel4)
        Me.GrpPickingTaskLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpPickingTaskLines.Location = New System.Drawing.Point(3, 3)
        Me.GrpPickingTaskLines.Name = "GrpPickingTaskLines"
        Me.TableLayoutPanel4.SetRowSpan(Me.GrpPickingTaskLines, 3)
        Me.GrpPickingTaskLines.Size = New System.Drawing.Size(489, 395)
        Me.GrpPickingTaskLines.TabIndex = 25
        Me.GrpPickingTaskLines.TabStop = False
        Me.GrpPickingTaskLines.Text = "PickinTaskLines"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PnlNavigator)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(483, 27)
        Me.Panel5.TabIndex = 26
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DgvPkTaskLines)
        Me.Panel4.Controls.Add(Me.ToolStrip1)
        Me.Panel4.Controls.Add(Me.StatusStrip1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(483, 349)
        Me.Panel4.TabIndex = 25
        '
        'DgvPkTaskLines
        '
        Me.DgvPkTaskLines.BackgroundColor = System.Drawing.Color.White
        Me.DgvPkTaskLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPkTaskLines.Location = New System.Drawing.Point(0, 25)
        Me.DgvPkTaskLines.Name = "DgvPkTaskLines"
        Me.DgvPkTaskLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPkTaskLines.Size = New System.Drawing.Size(483, 302)
        Me.DgvPkTaskLines.TabIndex = 7
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(483, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsRefresh
        '
        Me.TlsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlsRefresh.Image = CType(resources.GetObject("TlsRefresh.Image"), System.Drawing.Image)
        Me.TlsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlsRefresh.Name = "TlsRefresh"
        Me.TlsRefresh.Size = New System.Drawing.Size(50, 22)
        Me.TlsRefresh.Text = "Refresh"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 327)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(483, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(498, 178)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(36, 37)
        Me.BtnAdd.TabIndex = 27
        Me.BtnAdd.Text = ">>"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 481)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(884, 24)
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
        'TaskInProcessForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 505)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(PanelHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "TaskInProcessForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TaskInProcessForm"
        PanelHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GrpLpn.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.DgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GrpPickingTaskLines.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.DgvPkTaskLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTaksId As System.Windows.Forms.Label
    Friend WithEvents GrpPickingTaskLines As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DgvPkTaskLines As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblUserLbl As System.Windows.Forms.Label
    Friend WithEvents LblTaskIdValue As System.Windows.Forms.Label
    Friend WithEvents LblUserNameValue As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GrpLpn As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents BtnPreviousRangeLpn As System.Windows.Forms.Button
    Friend WithEvents BtnNextRangeLpn As System.Windows.Forms.Button
    Friend WithEvents BtnRefreshLpn As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents DgvItems As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblLpnCodeValue As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LlbLpn As Label
    Friend WithEvents TxtLpnCode As TextBox
    Friend WithEvents BtnSearchLpn As Button
    Friend WithEvents LblLpnLocation As Label
    Friend WithEvents LblInterfaceLpn As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents BtnOpen As Button
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
End Class
