Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeliveryOrderForm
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(DeliveryOrderForm))
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.ChkDatesInterface = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblReportSimple = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.ChkReportSimple = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.LblCarrier = New System.Windows.Forms.Label()
        Me.CmbCarrier = New System.Windows.Forms.ComboBox()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtOrderId
        '
        Me.TxtOrderId.Location = New System.Drawing.Point(112, 3)
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(100, 20)
        Me.TxtOrderId.TabIndex = 1
        '
        'ChkDatesInterface
        '
        Me.ChkDatesInterface.AutoSize = True
        Me.ChkDatesInterface.Checked = True
        Me.ChkDatesInterface.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDatesInterface.Location = New System.Drawing.Point(8, 15)
        Me.ChkDatesInterface.Name = "ChkDatesInterface"
        Me.ChkDatesInterface.Size = New System.Drawing.Size(54, 17)
        Me.ChkDatesInterface.TabIndex = 21
        Me.ChkDatesInterface.Text = "Dates"
        Me.ChkDatesInterface.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 35)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(256, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'LblDateCreateEnd
        '
        Me.LblDateCreateEnd.AutoSize = True
        Me.LblDateCreateEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateEnd.Location = New System.Drawing.Point(40, 26)
        Me.LblDateCreateEnd.Name = "LblDateCreateEnd"
        Me.LblDateCreateEnd.Size = New System.Drawing.Size(65, 30)
        Me.LblDateCreateEnd.TabIndex = 15
        Me.LblDateCreateEnd.Text = "DATE_END"
        Me.LblDateCreateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.Location = New System.Drawing.Point(111, 29)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 17
        '
        'LblDateCreateBegin
        '
        Me.LblDateCreateBegin.AutoSize = True
        Me.LblDateCreateBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateBegin.Location = New System.Drawing.Point(30, 0)
        Me.LblDateCreateBegin.Name = "LblDateCreateBegin"
        Me.LblDateCreateBegin.Size = New System.Drawing.Size(75, 26)
        Me.LblDateCreateBegin.TabIndex = 14
        Me.LblDateCreateBegin.Text = "DATE_BEGIN"
        Me.LblDateCreateBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Location = New System.Drawing.Point(111, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 16
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Location = New System.Drawing.Point(46, 0)
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.Size = New System.Drawing.Size(60, 28)
        Me.LblOrderId.TabIndex = 5
        Me.LblOrderId.Text = "ORDER ID"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TxtOrder.Location = New System.Drawing.Point(320, 3)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(100, 20)
        Me.TxtOrder.TabIndex = 2
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(268, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 21
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.PanelHeader.Size = New System.Drawing.Size(876, 236)
        Me.PanelHeader.TabIndex = 26
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblReportSimple)
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.ChkReportSimple)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 206)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(868, 30)
        Me.Panel1.TabIndex = 3
        '
        'LblReportSimple
        '
        Me.LblReportSimple.AutoSize = True
        Me.LblReportSimple.Location = New System.Drawing.Point(20, 8)
        Me.LblReportSimple.Name = "LblReportSimple"
        Me.LblReportSimple.Size = New System.Drawing.Size(94, 13)
        Me.LblReportSimple.TabIndex = 28
        Me.LblReportSimple.Text = "REPORT SIMPLE"
        Me.LblReportSimple.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblReportSimple.Visible = False
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(778, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'ChkReportSimple
        '
        Me.ChkReportSimple.AutoSize = True
        Me.ChkReportSimple.Location = New System.Drawing.Point(120, 7)
        Me.ChkReportSimple.Name = "ChkReportSimple"
        Me.ChkReportSimple.Size = New System.Drawing.Size(89, 17)
        Me.ChkReportSimple.TabIndex = 27
        Me.ChkReportSimple.Text = "ReportSimple"
        Me.ChkReportSimple.UseVisualStyleBackColor = True
        Me.ChkReportSimple.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(868, 32)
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
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 278.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpDates, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchaseOrder, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchaseOrder, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlip, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlip, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCarrier, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbCarrier, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(841, 160)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'GrpDates
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrpDates, 3)
        Me.GrpDates.Controls.Add(Me.ChkDatesInterface)
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Location = New System.Drawing.Point(3, 59)
        Me.GrpDates.Name = "GrpDates"
        Me.TableLayoutPanel1.SetRowSpan(Me.GrpDates, 3)
        Me.GrpDates.Size = New System.Drawing.Size(311, 95)
        Me.GrpDates.TabIndex = 19
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'LblPurchaseOrder
        '
        Me.LblPurchaseOrder.AutoSize = True
        Me.LblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchaseOrder.Location = New System.Drawing.Point(452, 0)
        Me.LblPurchaseOrder.Name = "LblPurchaseOrder"
        Me.LblPurchaseOrder.Size = New System.Drawing.Size(108, 28)
        Me.LblPurchaseOrder.TabIndex = 23
        Me.LblPurchaseOrder.Text = "PURCHASE ORDER"
        Me.LblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPurchaseOrder
        '
        Me.TxtPurchaseOrder.Location = New System.Drawing.Point(566, 3)
        Me.TxtPurchaseOrder.Name = "TxtPurchaseOrder"
        Me.TxtPurchaseOrder.Size = New System.Drawing.Size(100, 20)
        Me.TxtPurchaseOrder.TabIndex = 24
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.AutoSize = True
        Me.LblPackingSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlip.Location = New System.Drawing.Point(29, 28)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(77, 28)
        Me.LblPackingSlip.TabIndex = 25
        Me.LblPackingSlip.Text = "PACKINGSLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.Location = New System.Drawing.Point(112, 31)
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(100, 20)
        Me.TxtPackingSlip.TabIndex = 26
        '
        'LblCarrier
        '
        Me.LblCarrier.AutoSize = True
        Me.LblCarrier.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCarrier.Location = New System.Drawing.Point(259, 28)
        Me.LblCarrier.Name = "LblCarrier"
        Me.LblCarrier.Size = New System.Drawing.Size(55, 28)
        Me.LblCarrier.TabIndex = 27
        Me.LblCarrier.Text = "CARRIER"
        Me.LblCarrier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbCarrier
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbCarrier, 2)
        Me.CmbCarrier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCarrier.DropDownWidth = 180
        Me.CmbCarrier.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbCarrier.FormattingEnabled = True
        Me.CmbCarrier.Location = New System.Drawing.Point(320, 31)
        Me.CmbCarrier.Name = "CmbCarrier"
        Me.CmbCarrier.Size = New System.Drawing.Size(238, 21)
        Me.CmbCarrier.TabIndex = 28
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 236)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(876, 259)
        Me.ReportViewer1.TabIndex = 28
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 495)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(876, 24)
        Me.PnlFooter.TabIndex = 27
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
        'DeliveryOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(876, 519)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "DeliveryOrderForm"
        Me.Text = "DeliveryOrderForm"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtOrderId As TextBox
    Friend WithEvents ChkDatesInterface As CheckBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents LblOrderId As Label
    Friend WithEvents TxtOrder As TextBox
    Friend WithEvents LblOrder As Label
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LblReportSimple As Label
    Friend WithEvents BtnSearch As Button
    Friend WithEvents ChkReportSimple As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents LblPurchaseOrder As Label
    Friend WithEvents TxtPurchaseOrder As TextBox
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents TxtPackingSlip As TextBox
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents LblCarrier As Label
    Friend WithEvents CmbCarrier As ComboBox
End Class
