<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackingForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PackingForm))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblReportSimple = New System.Windows.Forms.Label()
        Me.ChkReportSimple = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.LblLpnCode = New System.Windows.Forms.Label()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.ChkDatesInterface = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.GrpDateCloseLpn = New System.Windows.Forms.GroupBox()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCloseLpnEnd = New System.Windows.Forms.Label()
        Me.DtpDateCloseEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCloseLpnBegin = New System.Windows.Forms.Label()
        Me.DtpDateCloseBegin = New System.Windows.Forms.DateTimePicker()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.PnlFooter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GrpDateCloseLpn.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 236)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(876, 261)
        Me.ReportViewer1.TabIndex = 25
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 497)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(876, 24)
        Me.PnlFooter.TabIndex = 24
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
        'TxtOrderId
        '
        Me.TxtOrderId.Location = New System.Drawing.Point(112, 3)
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(100, 20)
        Me.TxtOrderId.TabIndex = 1
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(531, 28)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 28)
        Me.LblSku.TabIndex = 3
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(566, 31)
        Me.TxtSku.MaxLength = 128
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(100, 20)
        Me.TxtSku.TabIndex = 4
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
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLpnCode, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpnCode, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpDates, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchaseOrder, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchaseOrder, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlip, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlip, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpDateCloseLpn, 3, 2)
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
        'TxtLpnCode
        '
        Me.TxtLpnCode.Location = New System.Drawing.Point(320, 31)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(100, 20)
        Me.TxtLpnCode.TabIndex = 3
        '
        'LblLpnCode
        '
        Me.LblLpnCode.AutoSize = True
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnCode.Location = New System.Drawing.Point(286, 28)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(28, 28)
        Me.LblLpnCode.TabIndex = 22
        Me.LblLpnCode.Text = "LPN"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'ChkDatesInterface
        '
        Me.ChkDatesInterface.AutoSize = True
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
        Me.DtpDateEnd.Enabled = False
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
        Me.DtpDateBegin.Enabled = False
        Me.DtpDateBegin.Location = New System.Drawing.Point(111, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 16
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
        'GrpDateCloseLpn
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrpDateCloseLpn, 3)
        Me.GrpDateCloseLpn.Controls.Add(Me.ChkDates)
        Me.GrpDateCloseLpn.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpDateCloseLpn.Location = New System.Drawing.Point(320, 59)
        Me.GrpDateCloseLpn.Name = "GrpDateCloseLpn"
        Me.TableLayoutPanel1.SetRowSpan(Me.GrpDateCloseLpn, 3)
        Me.GrpDateCloseLpn.Size = New System.Drawing.Size(270, 95)
        Me.GrpDateCloseLpn.TabIndex = 20
        Me.GrpDateCloseLpn.TabStop = False
        Me.GrpDateCloseLpn.Text = "Date Created"
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.Checked = True
        Me.ChkDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDates.Location = New System.Drawing.Point(8, 15)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(54, 17)
        Me.ChkDates.TabIndex = 20
        Me.ChkDates.Text = "Dates"
        Me.ChkDates.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblDateCloseLpnEnd, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.DtpDateCloseEnd, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDateCloseLpnBegin, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.DtpDateCloseBegin, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 35)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(256, 56)
        Me.TableLayoutPanel2.TabIndex = 19
        '
        'LblDateCloseLpnEnd
        '
        Me.LblDateCloseLpnEnd.AutoSize = True
        Me.LblDateCloseLpnEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCloseLpnEnd.Location = New System.Drawing.Point(40, 26)
        Me.LblDateCloseLpnEnd.Name = "LblDateCloseLpnEnd"
        Me.LblDateCloseLpnEnd.Size = New System.Drawing.Size(65, 30)
        Me.LblDateCloseLpnEnd.TabIndex = 15
        Me.LblDateCloseLpnEnd.Text = "DATE_END"
        Me.LblDateCloseLpnEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateCloseEnd
        '
        Me.DtpDateCloseEnd.Location = New System.Drawing.Point(111, 29)
        Me.DtpDateCloseEnd.Name = "DtpDateCloseEnd"
        Me.DtpDateCloseEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateCloseEnd.TabIndex = 17
        '
        'LblDateCloseLpnBegin
        '
        Me.LblDateCloseLpnBegin.AutoSize = True
        Me.LblDateCloseLpnBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCloseLpnBegin.Location = New System.Drawing.Point(30, 0)
        Me.LblDateCloseLpnBegin.Name = "LblDateCloseLpnBegin"
        Me.LblDateCloseLpnBegin.Size = New System.Drawing.Size(75, 26)
        Me.LblDateCloseLpnBegin.TabIndex = 14
        Me.LblDateCloseLpnBegin.Text = "DATE_BEGIN"
        Me.LblDateCloseLpnBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateCloseBegin
        '
        Me.DtpDateCloseBegin.Location = New System.Drawing.Point(111, 3)
        Me.DtpDateCloseBegin.Name = "DtpDateCloseBegin"
        Me.DtpDateCloseBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateCloseBegin.TabIndex = 16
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
        Me.PanelHeader.TabIndex = 23
        '
        'PackingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(876, 521)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "PackingForm"
        Me.Text = "PackingForm"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GrpDateCloseLpn.ResumeLayout(False)
        Me.GrpDateCloseLpn.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents LblOrderId As Label
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents TxtOrderId As TextBox
    Friend WithEvents LblSku As Label
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents TxtOrder As TextBox
    Friend WithEvents LblOrder As Label
    Friend WithEvents LblLpnCode As Label
    Friend WithEvents TxtLpnCode As TextBox
    Friend WithEvents LblPurchaseOrder As Label
    Friend WithEvents TxtPurchaseOrder As TextBox
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents TxtPackingSlip As TextBox
    Friend WithEvents GrpDateCloseLpn As GroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblDateCloseLpnEnd As Label
    Friend WithEvents DtpDateCloseEnd As DateTimePicker
    Friend WithEvents LblDateCloseLpnBegin As Label
    Friend WithEvents DtpDateCloseBegin As DateTimePicker
    Friend WithEvents ChkDates As CheckBox
    Friend WithEvents ChkDatesInterface As CheckBox
    Friend WithEvents LblReportSimple As Label
    Friend WithEvents ChkReportSimple As CheckBox
End Class
