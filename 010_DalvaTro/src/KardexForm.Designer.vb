<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KardexForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KardexForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLot = New System.Windows.Forms.Label()
        Me.TxtSku2 = New System.Windows.Forms.TextBox()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.LblSku2 = New System.Windows.Forms.Label()
        Me.CmbClassification = New System.Windows.Forms.ComboBox()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.LblClassification = New System.Windows.Forms.Label()
        Me.LblReason = New System.Windows.Forms.Label()
        Me.CmbReason = New System.Windows.Forms.ComboBox()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtLot = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpDates)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(774, 215)
        Me.PanelHeader.TabIndex = 19
        '
        'GrpDates
        '
        Me.GrpDates.Controls.Add(Me.ChkDates)
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Location = New System.Drawing.Point(511, 40)
        Me.GrpDates.Name = "GrpDates"
        Me.GrpDates.Size = New System.Drawing.Size(257, 112)
        Me.GrpDates.TabIndex = 57
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.Checked = True
        Me.ChkDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDates.Location = New System.Drawing.Point(6, 18)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(54, 17)
        Me.ChkDates.TabIndex = 11
        Me.ChkDates.Text = "Dates"
        Me.ChkDates.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.61604!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.38396!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 41)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'LblDateCreateEnd
        '
        Me.LblDateCreateEnd.AutoSize = True
        Me.LblDateCreateEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateEnd.Location = New System.Drawing.Point(33, 28)
        Me.LblDateCreateEnd.Name = "LblDateCreateEnd"
        Me.LblDateCreateEnd.Size = New System.Drawing.Size(65, 28)
        Me.LblDateCreateEnd.TabIndex = 15
        Me.LblDateCreateEnd.Text = "DATE_END"
        Me.LblDateCreateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.Location = New System.Drawing.Point(104, 31)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 9
        '
        'LblDateCreateBegin
        '
        Me.LblDateCreateBegin.AutoSize = True
        Me.LblDateCreateBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateBegin.Location = New System.Drawing.Point(23, 0)
        Me.LblDateCreateBegin.Name = "LblDateCreateBegin"
        Me.LblDateCreateBegin.Size = New System.Drawing.Size(75, 28)
        Me.LblDateCreateBegin.TabIndex = 14
        Me.LblDateCreateBegin.Text = "DATE_BEGIN"
        Me.LblDateCreateBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 8
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblLot, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku2, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbClassification, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderId, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderId, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblReason, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbReason, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlip, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlip, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLot, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblClassification, 2, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 40)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(497, 139)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'LblLot
        '
        Me.LblLot.AutoSize = True
        Me.LblLot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLot.Location = New System.Drawing.Point(253, 84)
        Me.LblLot.Name = "LblLot"
        Me.LblLot.Size = New System.Drawing.Size(104, 28)
        Me.LblLot.TabIndex = 22
        Me.LblLot.Text = "LOTE"
        Me.LblLot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku2
        '
        Me.TxtSku2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSku2.Location = New System.Drawing.Point(363, 3)
        Me.TxtSku2.Name = "TxtSku2"
        Me.TxtSku2.Size = New System.Drawing.Size(134, 20)
        Me.TxtSku2.TabIndex = 2
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(78, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 28)
        Me.LblSku.TabIndex = 0
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku2
        '
        Me.LblSku2.AutoSize = True
        Me.LblSku2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku2.Location = New System.Drawing.Point(322, 0)
        Me.LblSku2.Name = "LblSku2"
        Me.LblSku2.Size = New System.Drawing.Size(35, 28)
        Me.LblSku2.TabIndex = 1
        Me.LblSku2.Text = "SKU2"
        Me.LblSku2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbClassification
        '
        Me.CmbClassification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbClassification.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbClassification.FormattingEnabled = True
        Me.CmbClassification.Location = New System.Drawing.Point(363, 115)
        Me.CmbClassification.Name = "CmbClassification"
        Me.CmbClassification.Size = New System.Drawing.Size(134, 21)
        Me.CmbClassification.TabIndex = 7
        Me.CmbClassification.Visible = False
        '
        'TxtSku
        '
        Me.TxtSku.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.LblDescription.TabIndex = 7
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 3)
        Me.TxtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescription.Location = New System.Drawing.Point(113, 31)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(384, 20)
        Me.TxtDescription.TabIndex = 3
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Location = New System.Drawing.Point(47, 56)
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.Size = New System.Drawing.Size(60, 28)
        Me.LblOrderId.TabIndex = 3
        Me.LblOrderId.Text = "ORDER ID"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrderId
        '
        Me.TxtOrderId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrderId.Location = New System.Drawing.Point(113, 59)
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(134, 20)
        Me.TxtOrderId.TabIndex = 4
        '
        'LblClassification
        '
        Me.LblClassification.AutoSize = True
        Me.LblClassification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClassification.Location = New System.Drawing.Point(253, 112)
        Me.LblClassification.Name = "LblClassification"
        Me.LblClassification.Size = New System.Drawing.Size(104, 27)
        Me.LblClassification.TabIndex = 5
        Me.LblClassification.Text = "CLASSIFICATION"
        Me.LblClassification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblClassification.Visible = False
        '
        'LblReason
        '
        Me.LblReason.AutoSize = True
        Me.LblReason.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblReason.Location = New System.Drawing.Point(305, 56)
        Me.LblReason.Name = "LblReason"
        Me.LblReason.Size = New System.Drawing.Size(52, 28)
        Me.LblReason.TabIndex = 2
        Me.LblReason.Text = "REASON"
        Me.LblReason.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbReason
        '
        Me.CmbReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReason.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbReason.FormattingEnabled = True
        Me.CmbReason.Location = New System.Drawing.Point(363, 59)
        Me.CmbReason.Name = "CmbReason"
        Me.CmbReason.Size = New System.Drawing.Size(134, 21)
        Me.CmbReason.TabIndex = 5
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPackingSlip.Location = New System.Drawing.Point(113, 115)
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(134, 20)
        Me.TxtPackingSlip.TabIndex = 6
        '
        'TxtOrder
        '
        Me.TxtOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrder.Location = New System.Drawing.Point(113, 87)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(134, 20)
        Me.TxtOrder.TabIndex = 9
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.AutoSize = True
        Me.LblPackingSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlip.Location = New System.Drawing.Point(27, 112)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(80, 27)
        Me.LblPackingSlip.TabIndex = 4
        Me.LblPackingSlip.Text = "PACKING SLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(61, 84)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 8
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLot
        '
        Me.TxtLot.Location = New System.Drawing.Point(363, 87)
        Me.TxtLot.Name = "TxtLot"
        Me.TxtLot.Size = New System.Drawing.Size(134, 20)
        Me.TxtLot.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 185)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(766, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(676, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 12
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(766, 32)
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
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 402)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(774, 24)
        Me.PnlFooter.TabIndex = 20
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
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 215)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(774, 187)
        Me.ReportViewer1.TabIndex = 21
        '
        'KardexForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(774, 426)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "KardexForm"
        Me.Text = "InventoryItemsForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CmbClassification As ComboBox
    Friend WithEvents TxtPackingSlip As TextBox
    Friend WithEvents TxtOrderId As TextBox
    Friend WithEvents TxtSku2 As TextBox
    Friend WithEvents LblSku As Label
    Friend WithEvents LblSku2 As Label
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents LblClassification As Label
    Friend WithEvents LblOrderId As Label
    Friend WithEvents LblReason As Label
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents CmbReason As ComboBox
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents ChkDates As CheckBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents LblDescription As Label
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents LblOrder As Label
    Friend WithEvents TxtOrder As TextBox
    Friend WithEvents TxtLot As TextBox
    Friend WithEvents LblLot As Label
End Class
