<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LpnBookingForm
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
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.CmbTypeBooking = New System.Windows.Forms.ComboBox()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.TxtLpn = New System.Windows.Forms.TextBox()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.LblLpn = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.LblTypeReference = New System.Windows.Forms.Label()
        Me.TxtReference = New System.Windows.Forms.TextBox()
        Me.LblReference = New System.Windows.Forms.Label()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.LblTrackingNum = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.TxtTrackingNum = New System.Windows.Forms.TextBox()
        Me.PanelTools.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 190)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(918, 329)
        Me.ReportViewer1.TabIndex = 26
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(820, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 31)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTools.Location = New System.Drawing.Point(4, 159)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(910, 31)
        Me.PanelTools.TabIndex = 3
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
        Me.Panel2.Size = New System.Drawing.Size(910, 32)
        Me.Panel2.TabIndex = 5
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 519)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(918, 24)
        Me.PnlFooter.TabIndex = 27
        '
        'CmbTypeBooking
        '
        Me.CmbTypeBooking.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeBooking.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTypeBooking.FormattingEnabled = True
        Me.CmbTypeBooking.Location = New System.Drawing.Point(102, 31)
        Me.CmbTypeBooking.Name = "CmbTypeBooking"
        Me.CmbTypeBooking.Size = New System.Drawing.Size(120, 21)
        Me.CmbTypeBooking.TabIndex = 7
        '
        'TxtSku
        '
        Me.TxtSku.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSku.Location = New System.Drawing.Point(330, 3)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(127, 20)
        Me.TxtSku.TabIndex = 3
        '
        'TxtLpn
        '
        Me.TxtLpn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLpn.Location = New System.Drawing.Point(102, 3)
        Me.TxtLpn.Name = "TxtLpn"
        Me.TxtLpn.Size = New System.Drawing.Size(127, 20)
        Me.TxtLpn.TabIndex = 1
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.Location = New System.Drawing.Point(19, 19)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(54, 17)
        Me.ChkDates.TabIndex = 5
        Me.ChkDates.Text = "Dates"
        Me.ChkDates.UseVisualStyleBackColor = True
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Enabled = False
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 6
        '
        'LblLpn
        '
        Me.LblLpn.AutoSize = True
        Me.LblLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpn.Location = New System.Drawing.Point(68, 0)
        Me.LblLpn.Name = "LblLpn"
        Me.LblLpn.Size = New System.Drawing.Size(28, 28)
        Me.LblLpn.TabIndex = 2
        Me.LblLpn.Text = "LPN"
        Me.LblLpn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(295, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 28)
        Me.LblSku.TabIndex = 3
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTypeReference
        '
        Me.LblTypeReference.AutoSize = True
        Me.LblTypeReference.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTypeReference.Location = New System.Drawing.Point(9, 28)
        Me.LblTypeReference.Name = "LblTypeReference"
        Me.LblTypeReference.Size = New System.Drawing.Size(87, 28)
        Me.LblTypeReference.TabIndex = 6
        Me.LblTypeReference.Text = "TYPE BOOKING"
        Me.LblTypeReference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtReference
        '
        Me.TxtReference.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtReference.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReference.Location = New System.Drawing.Point(330, 31)
        Me.TxtReference.Name = "TxtReference"
        Me.TxtReference.Size = New System.Drawing.Size(127, 20)
        Me.TxtReference.TabIndex = 4
        '
        'LblReference
        '
        Me.LblReference.AutoSize = True
        Me.LblReference.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblReference.Location = New System.Drawing.Point(252, 28)
        Me.LblReference.Name = "LblReference"
        Me.LblReference.Size = New System.Drawing.Size(72, 28)
        Me.LblReference.TabIndex = 4
        Me.LblReference.Text = "REFERENCE"
        Me.LblReference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.DtpDateEnd.Enabled = False
        Me.DtpDateEnd.Location = New System.Drawing.Point(104, 31)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 7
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.61604!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.38396!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(19, 42)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'GrpDates
        '
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Controls.Add(Me.ChkDates)
        Me.GrpDates.Location = New System.Drawing.Point(491, 39)
        Me.GrpDates.Name = "GrpDates"
        Me.GrpDates.Size = New System.Drawing.Size(262, 114)
        Me.GrpDates.TabIndex = 19
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTrackingNum, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLpn, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpn, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtReference, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblReference, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTypeReference, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTypeBooking, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderId, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTrackingNum, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderId, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 44)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(467, 87)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Location = New System.Drawing.Point(39, 56)
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.Size = New System.Drawing.Size(57, 31)
        Me.LblOrderId.TabIndex = 8
        Me.LblOrderId.Text = "ORDERID"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTrackingNum
        '
        Me.LblTrackingNum.AutoSize = True
        Me.LblTrackingNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTrackingNum.Location = New System.Drawing.Point(240, 56)
        Me.LblTrackingNum.Name = "LblTrackingNum"
        Me.LblTrackingNum.Size = New System.Drawing.Size(84, 31)
        Me.LblTrackingNum.TabIndex = 9
        Me.LblTrackingNum.Text = "TRACKING_NUM"
        Me.LblTrackingNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpDates)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.PanelTools)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(918, 190)
        Me.PanelHeader.TabIndex = 25
        '
        'TxtOrderId
        '
        Me.TxtOrderId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrderId.Location = New System.Drawing.Point(102, 59)
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(127, 20)
        Me.TxtOrderId.TabIndex = 10
        '
        'TxtTrackingNum
        '
        Me.TxtTrackingNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTrackingNum.Location = New System.Drawing.Point(330, 59)
        Me.TxtTrackingNum.Name = "TxtTrackingNum"
        Me.TxtTrackingNum.Size = New System.Drawing.Size(127, 20)
        Me.TxtTrackingNum.TabIndex = 11
        '
        'LpnBookingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(918, 543)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "LpnBookingForm"
        Me.Text = "LpnBookingForm"
        Me.PanelTools.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents BtnSearch As Button
    Friend WithEvents PanelTools As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents CmbTypeBooking As ComboBox
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents TxtLpn As TextBox
    Friend WithEvents ChkDates As CheckBox
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents LblLpn As Label
    Friend WithEvents LblSku As Label
    Friend WithEvents LblTypeReference As Label
    Friend WithEvents TxtReference As TextBox
    Friend WithEvents LblReference As Label
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents LblOrderId As Label
    Friend WithEvents LblTrackingNum As Label
    Friend WithEvents TxtTrackingNum As TextBox
    Friend WithEvents TxtOrderId As TextBox
End Class
