<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTibInboundOrdersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTibInboundOrdersForm_Mod))
        Me.PnlTitle = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnProvaidersSurp = New System.Windows.Forms.Button()
        Me.BtnProvaiders = New System.Windows.Forms.Button()
        Me.LblNitValue = New System.Windows.Forms.Label()
        Me.lblInvoice = New System.Windows.Forms.Label()
        Me.LblIdValue = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.LblOrder2 = New System.Windows.Forms.Label()
        Me.TxtOrder2 = New System.Windows.Forms.TextBox()
        Me.lblPurchaseOrder = New System.Windows.Forms.Label()
        Me.txtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.TxtOrderDate = New System.Windows.Forms.MaskedTextBox()
        Me.LblOrderDate = New System.Windows.Forms.Label()
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.TxtServiceDate = New System.Windows.Forms.MaskedTextBox()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.LblCreatedOnValue = New System.Windows.Forms.Label()
        Me.LblCreatedOn = New System.Windows.Forms.Label()
        Me.LblRootId = New System.Windows.Forms.Label()
        Me.LblCreatedByValue = New System.Windows.Forms.Label()
        Me.LblCreatedBy = New System.Windows.Forms.Label()
        Me.LblStateValue = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbInboundType = New System.Windows.Forms.ComboBox()
        Me.LblInboundType = New System.Windows.Forms.Label()
        Me.LblProvaiderValue = New System.Windows.Forms.Label()
        Me.LblProvider = New System.Windows.Forms.Label()
        Me.LblNit = New System.Windows.Forms.Label()
        Me.TxtRootId = New System.Windows.Forms.MaskedTextBox()
        Me.PnlItems = New System.Windows.Forms.Panel()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.PnlTitle.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.GrpHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PnlItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlTitle
        '
        Me.PnlTitle.Controls.Add(Me.Panel2)
        Me.PnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.PnlTitle.Name = "PnlTitle"
        Me.PnlTitle.Size = New System.Drawing.Size(852, 38)
        Me.PnlTitle.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(852, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(552, 0)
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
        Me.Panel3.Location = New System.Drawing.Point(0, 394)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(852, 24)
        Me.Panel3.TabIndex = 22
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
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.GrpHeader)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 38)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Padding = New System.Windows.Forms.Padding(8)
        Me.PnlHeader.Size = New System.Drawing.Size(852, 256)
        Me.PnlHeader.TabIndex = 24
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.Location = New System.Drawing.Point(8, 8)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(836, 224)
        Me.GrpHeader.TabIndex = 2
        Me.GrpHeader.TabStop = False
        Me.GrpHeader.Text = "Header Group"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblInvoice, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblIdValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder2, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder2, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPurchaseOrder, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPurchaseOrder, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInvoice, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderDate, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderDate, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDate, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtServiceDate, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNote, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNote, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedOnValue, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedOn, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRootId, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedByValue, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCreatedBy, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStateValue, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbInboundType, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInboundType, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProvaiderValue, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProvider, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNit, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtRootId, 5, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(852, 198)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Panel8, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LblNitValue, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(414, 59)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(144, 26)
        Me.TableLayoutPanel7.TabIndex = 45
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnProvaidersSurp)
        Me.Panel8.Controls.Add(Me.BtnProvaiders)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(114, 2)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(46, 24)
        Me.Panel8.TabIndex = 37
        '
        'BtnProvaidersSurp
        '
        Me.BtnProvaidersSurp.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProvaidersSurp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProvaidersSurp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProvaidersSurp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProvaidersSurp.Location = New System.Drawing.Point(30, 0)
        Me.BtnProvaidersSurp.Name = "BtnProvaidersSurp"
        Me.BtnProvaidersSurp.Size = New System.Drawing.Size(30, 24)
        Me.BtnProvaidersSurp.TabIndex = 5
        Me.BtnProvaidersSurp.Text = "-"
        Me.BtnProvaidersSurp.UseVisualStyleBackColor = True
        Me.BtnProvaidersSurp.Visible = False
        '
        'BtnProvaiders
        '
        Me.BtnProvaiders.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProvaiders.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProvaiders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProvaiders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProvaiders.Location = New System.Drawing.Point(0, 0)
        Me.BtnProvaiders.Name = "BtnProvaiders"
        Me.BtnProvaiders.Size = New System.Drawing.Size(30, 24)
        Me.BtnProvaiders.TabIndex = 6
        Me.BtnProvaiders.Text = "..."
        Me.BtnProvaiders.UseVisualStyleBackColor = True
        '
        'LblNitValue
        '
        Me.LblNitValue.AutoSize = False
        Me.LblNitValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblNitValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNitValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNitValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNitValue.Location = New System.Drawing.Point(4, 2)
        Me.LblNitValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblNitValue.Name = "LblNitValue"
        Me.LblNitValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblNitValue.Size = New System.Drawing.Size(104, 24)
        Me.LblNitValue.TabIndex = 38
        Me.LblNitValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInvoice
        '
        Me.lblInvoice.AutoSize = True
        Me.lblInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInvoice.Location = New System.Drawing.Point(284, 28)
        Me.lblInvoice.Name = "lblInvoice"
        Me.lblInvoice.Size = New System.Drawing.Size(124, 28)
        Me.lblInvoice.TabIndex = 26
        Me.lblInvoice.Text = "INVOICE"
        Me.lblInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIdValue
        '
        Me.LblIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIdValue.AutoSize = False
        Me.LblIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdValue.Location = New System.Drawing.Point(134, 2)
        Me.LblIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblIdValue.Size = New System.Drawing.Size(143, 24)
        Me.LblIdValue.TabIndex = 16
        Me.LblIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(109, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 6
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(362, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 2
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TxtOrder.Location = New System.Drawing.Point(414, 3)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(144, 20)
        Me.TxtOrder.TabIndex = 1
        '
        'LblOrder2
        '
        Me.LblOrder2.AutoSize = True
        Me.LblOrder2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder2.Location = New System.Drawing.Point(636, 0)
        Me.LblOrder2.Name = "LblOrder2"
        Me.LblOrder2.Size = New System.Drawing.Size(52, 28)
        Me.LblOrder2.TabIndex = 22
        Me.LblOrder2.Text = "ORDER2"
        Me.LblOrder2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder2
        '
        Me.TxtOrder2.Location = New System.Drawing.Point(694, 3)
        Me.TxtOrder2.Name = "TxtOrder2"
        Me.TxtOrder2.Size = New System.Drawing.Size(142, 20)
        Me.TxtOrder2.TabIndex = 2
        '
        'lblPurchaseOrder
        '
        Me.lblPurchaseOrder.AutoSize = True
        Me.lblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPurchaseOrder.Location = New System.Drawing.Point(3, 28)
        Me.lblPurchaseOrder.Name = "lblPurchaseOrder"
        Me.lblPurchaseOrder.Size = New System.Drawing.Size(124, 28)
        Me.lblPurchaseOrder.TabIndex = 24
        Me.lblPurchaseOrder.Text = "PURCHASE ORDER"
        Me.lblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPurchaseOrder
        '
        Me.txtPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPurchaseOrder.Location = New System.Drawing.Point(133, 31)
        Me.txtPurchaseOrder.Name = "txtPurchaseOrder"
        Me.txtPurchaseOrder.Size = New System.Drawing.Size(145, 20)
        Me.txtPurchaseOrder.TabIndex = 3
        '
        'txtInvoice
        '
        Me.txtInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvoice.Location = New System.Drawing.Point(414, 31)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(144, 20)
        Me.txtInvoice.TabIndex = 4
        '
        'TxtOrderDate
        '
        Me.TxtOrderDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrderDate.Location = New System.Drawing.Point(694, 31)
        Me.TxtOrderDate.Mask = "00/00/0000"
        Me.TxtOrderDate.Name = "TxtOrderDate"
        Me.TxtOrderDate.Size = New System.Drawing.Size(144, 20)
        Me.TxtOrderDate.TabIndex = 5
        Me.TxtOrderDate.ValidatingType = GetType(Date)
        '
        'LblOrderDate
        '
        Me.LblOrderDate.AutoSize = True
        Me.LblOrderDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOrderDate.Location = New System.Drawing.Point(564, 28)
        Me.LblOrderDate.Name = "LblOrderDate"
        Me.LblOrderDate.Size = New System.Drawing.Size(124, 28)
        Me.LblOrderDate.TabIndex = 5
        Me.LblOrderDate.Text = "ORDER_DATE"
        Me.LblOrderDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = True
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblServiceDate.Location = New System.Drawing.Point(3, 56)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(124, 32)
        Me.LblServiceDate.TabIndex = 10
        Me.LblServiceDate.Text = "SERVICE_DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtServiceDate
        '
        Me.TxtServiceDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtServiceDate.Location = New System.Drawing.Point(133, 59)
        Me.TxtServiceDate.Mask = "00/00/0000"
        Me.TxtServiceDate.Name = "TxtServiceDate"
        Me.TxtServiceDate.Size = New System.Drawing.Size(145, 20)
        Me.TxtServiceDate.TabIndex = 6
        Me.TxtServiceDate.ValidatingType = GetType(Date)
        '
        'TxtNote
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtNote, 5)
        Me.TxtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNote.Location = New System.Drawing.Point(133, 146)
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(705, 49)
        Me.TxtNote.TabIndex = 9
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(90, 143)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 55)
        Me.LblNote.TabIndex = 14
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCreatedOnValue
        '
        Me.LblCreatedOnValue.AutoSize = False
        Me.LblCreatedOnValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCreatedOnValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCreatedOnValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCreatedOnValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreatedOnValue.Location = New System.Drawing.Point(415, 117)
        Me.LblCreatedOnValue.Margin = New System.Windows.Forms.Padding(4, 2, 6, 2)
        Me.LblCreatedOnValue.Name = "LblCreatedOnValue"
        Me.LblCreatedOnValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCreatedOnValue.Size = New System.Drawing.Size(140, 24)
        Me.LblCreatedOnValue.TabIndex = 20
        Me.LblCreatedOnValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCreatedOnValue.Visible = False
        '
        'LblCreatedOn
        '
        Me.LblCreatedOn.AutoSize = True
        Me.LblCreatedOn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedOn.Location = New System.Drawing.Point(328, 115)
        Me.LblCreatedOn.Name = "LblCreatedOn"
        Me.LblCreatedOn.Size = New System.Drawing.Size(80, 28)
        Me.LblCreatedOn.TabIndex = 18
        Me.LblCreatedOn.Text = "CREATED_ON"
        Me.LblCreatedOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCreatedOn.Visible = False
        '
        'LblRootId
        '
        Me.LblRootId.AutoSize = True
        Me.LblRootId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRootId.Location = New System.Drawing.Point(636, 88)
        Me.LblRootId.Name = "LblRootId"
        Me.LblRootId.Size = New System.Drawing.Size(52, 27)
        Me.LblRootId.TabIndex = 28
        Me.LblRootId.Text = "ROOT ID"
        Me.LblRootId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCreatedByValue
        '
        Me.LblCreatedByValue.AutoSize = False
        Me.LblCreatedByValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCreatedByValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCreatedByValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCreatedByValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreatedByValue.Location = New System.Drawing.Point(134, 117)
        Me.LblCreatedByValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCreatedByValue.Name = "LblCreatedByValue"
        Me.LblCreatedByValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblCreatedByValue.Size = New System.Drawing.Size(143, 24)
        Me.LblCreatedByValue.TabIndex = 19
        Me.LblCreatedByValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCreatedByValue.Visible = False
        '
        'LblCreatedBy
        '
        Me.LblCreatedBy.AutoSize = True
        Me.LblCreatedBy.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCreatedBy.Location = New System.Drawing.Point(49, 115)
        Me.LblCreatedBy.Name = "LblCreatedBy"
        Me.LblCreatedBy.Size = New System.Drawing.Size(78, 28)
        Me.LblCreatedBy.TabIndex = 17
        Me.LblCreatedBy.Text = "CREATED_BY"
        Me.LblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCreatedBy.Visible = False
        '
        'LblStateValue
        '
        Me.LblStateValue.AutoSize = False
        Me.LblStateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStateValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStateValue.Location = New System.Drawing.Point(415, 90)
        Me.LblStateValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStateValue.Name = "LblStateValue"
        Me.LblStateValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStateValue.Size = New System.Drawing.Size(142, 23)
        Me.LblStateValue.TabIndex = 21
        Me.LblStateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblState.Location = New System.Drawing.Point(284, 88)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(124, 27)
        Me.LblState.TabIndex = 3
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbInboundType
        '
        Me.CmbInboundType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbInboundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInboundType.DropDownWidth = 220
        Me.CmbInboundType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbInboundType.FormattingEnabled = True
        Me.CmbInboundType.Location = New System.Drawing.Point(133, 91)
        Me.CmbInboundType.Name = "CmbInboundType"
        Me.CmbInboundType.Size = New System.Drawing.Size(145, 21)
        Me.CmbInboundType.TabIndex = 8
        '
        'LblInboundType
        '
        Me.LblInboundType.AutoSize = True
        Me.LblInboundType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblInboundType.Location = New System.Drawing.Point(3, 88)
        Me.LblInboundType.Name = "LblInboundType"
        Me.LblInboundType.Size = New System.Drawing.Size(124, 27)
        Me.LblInboundType.TabIndex = 12
        Me.LblInboundType.Text = "INBOUND_TYPE"
        Me.LblInboundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProvaiderValue
        '
        Me.LblProvaiderValue.AutoSize = False
        Me.LblProvaiderValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProvaiderValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProvaiderValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblProvaiderValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvaiderValue.Location = New System.Drawing.Point(695, 58)
        Me.LblProvaiderValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProvaiderValue.Name = "LblProvaiderValue"
        Me.LblProvaiderValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProvaiderValue.Size = New System.Drawing.Size(142, 25)
        Me.LblProvaiderValue.TabIndex = 41
        Me.LblProvaiderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvider
        '
        Me.LblProvider.AutoSize = True
        Me.LblProvider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvider.Location = New System.Drawing.Point(564, 56)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(124, 32)
        Me.LblProvider.TabIndex = 4
        Me.LblProvider.Text = "PROVIDER"
        Me.LblProvider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNit
        '
        Me.LblNit.AutoSize = True
        Me.LblNit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNit.Location = New System.Drawing.Point(284, 56)
        Me.LblNit.Name = "LblNit"
        Me.LblNit.Size = New System.Drawing.Size(124, 32)
        Me.LblNit.TabIndex = 42
        Me.LblNit.Text = "NIT"
        Me.LblNit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtRootId
        '
        Me.TxtRootId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRootId.Location = New System.Drawing.Point(694, 91)
        Me.TxtRootId.Mask = "000000000"
        Me.TxtRootId.Name = "TxtRootId"
        Me.TxtRootId.Size = New System.Drawing.Size(144, 20)
        Me.TxtRootId.TabIndex = 46
        Me.TxtRootId.ValidatingType = GetType(Integer)
        '
        'PnlItems
        '
        Me.PnlItems.Controls.Add(Me.CCLDatagridControl1)
        Me.PnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlItems.Location = New System.Drawing.Point(0, 294)
        Me.PnlItems.Name = "PnlItems"
        Me.PnlItems.Size = New System.Drawing.Size(852, 100)
        Me.PnlItems.TabIndex = 3
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = False
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = CType(1, TorreVo.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl1.CCLOrdenamientoById = ""
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PnlHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = True
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = False
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = CType(1, TorreVo.CCLDatagridControl.TipoAdicionColumnas)
        Me.CCLDatagridControl1.CCLTipoDeAdicion = CType(2, TorreVo.CCLDatagridControl.TipoAdicion)
        Me.CCLDatagridControl1.CCLTipoDeEdicion = CType(1, TorreVo.CCLDatagridControl.TipoEdicion)
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 0)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(852, 100)
        Me.CCLDatagridControl1.TabIndex = 10
        Me.CCLDatagridControl1.TipoModificacionActual = CType(3, TorreVo.CCLDatagridControl.TipoDeModificacionActual)
        '
        'CreateEditTibInboundOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlItems)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlTitle)
        Me.Controls.Add(Me.Panel3)
        Me.MinimizeBox = False
        Me.Name = "CreateEditTibInboundOrdersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTibInboundOrdersForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlTitle.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.GrpHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.PnlItems.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlTitle As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents PnlItems As System.Windows.Forms.Panel
    Friend WithEvents GrpHeader As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents LblOrderDate As System.Windows.Forms.Label
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents LblOrder As System.Windows.Forms.Label
    Friend WithEvents TxtOrder As System.Windows.Forms.TextBox
    Friend WithEvents TxtServiceDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblServiceDate As System.Windows.Forms.Label
    Friend WithEvents TxtOrderDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents LblInboundType As System.Windows.Forms.Label
    Friend WithEvents CmbInboundType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents LblIdValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedOnValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedByValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents LblCreatedOn As System.Windows.Forms.Label
    Friend WithEvents LblStateValue As System.Windows.Forms.Label
    Friend WithEvents LblOrder2 As System.Windows.Forms.Label
    Friend WithEvents TxtOrder2 As System.Windows.Forms.TextBox
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents lblPurchaseOrder As System.Windows.Forms.Label
    Friend WithEvents txtPurchaseOrder As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoice As System.Windows.Forms.Label
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents LblRootId As Label
    Friend WithEvents LblProvaiderValue As Label
    Friend WithEvents LblProvider As Label
    Friend WithEvents LblNit As Label
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents BtnProvaidersSurp As Button
    Friend WithEvents BtnProvaiders As Button
    Friend WithEvents LblNitValue As Label
    Friend WithEvents TxtRootId As MaskedTextBox
End Class
