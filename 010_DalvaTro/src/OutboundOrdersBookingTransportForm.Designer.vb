<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundOrdersBookingTransportForm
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
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProcessDescription = New System.Windows.Forms.TextBox()
        Me.LblProcessId = New System.Windows.Forms.Label()
        Me.TxtProcessId = New System.Windows.Forms.TextBox()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.lblSku = New System.Windows.Forms.Label()
        Me.LblProcessDescription = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpDates)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.PanelTools)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(879, 180)
        Me.PanelHeader.TabIndex = 14
        '
        'GrpDates
        '
        Me.GrpDates.Controls.Add(Me.GroupBox1)
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Location = New System.Drawing.Point(4, 39)
        Me.GrpDates.Name = "GrpDates"
        Me.GrpDates.Size = New System.Drawing.Size(863, 106)
        Me.GrpDates.TabIndex = 19
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Parametros de Busqueda"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.ChkDates)
        Me.GroupBox1.Location = New System.Drawing.Point(489, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 96)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.61604!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.38396!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 21)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel1.TabIndex = 19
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
        Me.DtpDateEnd.CustomFormat = "dd/MM/yyyy"
        Me.DtpDateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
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
        'DtpDateBegin
        '
        Me.DtpDateBegin.CustomFormat = "dd/MM/yyyy"
        Me.DtpDateBegin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 6
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDates.Checked = True
        Me.ChkDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDates.Location = New System.Drawing.Point(0, 0)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(113, 17)
        Me.ChkDates.TabIndex = 5
        Me.ChkDates.Text = "Fecha de Proceso"
        Me.ChkDates.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.30802!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.69198!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtProcessDescription, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblProcessId, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtProcessId, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSku, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblProcessDescription, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 27)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(469, 66)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'txtProcessDescription
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.txtProcessDescription, 3)
        Me.txtProcessDescription.Location = New System.Drawing.Point(102, 31)
        Me.txtProcessDescription.Name = "txtProcessDescription"
        Me.txtProcessDescription.Size = New System.Drawing.Size(364, 20)
        Me.txtProcessDescription.TabIndex = 21
        '
        'LblProcessId
        '
        Me.LblProcessId.AutoSize = True
        Me.LblProcessId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcessId.Location = New System.Drawing.Point(272, 0)
        Me.LblProcessId.Name = "LblProcessId"
        Me.LblProcessId.Size = New System.Drawing.Size(75, 28)
        Me.LblProcessId.TabIndex = 20
        Me.LblProcessId.Text = "PROCESS ID:"
        Me.LblProcessId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtProcessId
        '
        Me.TxtProcessId.Location = New System.Drawing.Point(353, 3)
        Me.TxtProcessId.Name = "TxtProcessId"
        Me.TxtProcessId.Size = New System.Drawing.Size(113, 20)
        Me.TxtProcessId.TabIndex = 21
        '
        'TxtSku
        '
        Me.TxtSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSku.Location = New System.Drawing.Point(102, 3)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(128, 20)
        Me.TxtSku.TabIndex = 20
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSku.Location = New System.Drawing.Point(64, 0)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(32, 28)
        Me.lblSku.TabIndex = 16
        Me.lblSku.Text = "SKU:"
        Me.lblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDescription
        '
        Me.LblProcessDescription.AutoSize = True
        Me.LblProcessDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcessDescription.Location = New System.Drawing.Point(16, 28)
        Me.LblProcessDescription.Name = "LblProcessDescription"
        Me.LblProcessDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblProcessDescription.TabIndex = 20
        Me.LblProcessDescription.Text = "DESCRIPTION SKU:"
        Me.LblProcessDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(871, 32)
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
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTools.Location = New System.Drawing.Point(4, 149)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(871, 31)
        Me.PanelTools.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(781, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 31)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 180)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(879, 222)
        Me.ReportViewer1.TabIndex = 23
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 402)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(879, 24)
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
        'OutboundOrdersBookingTransportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(879, 426)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "OutboundOrdersBookingTransportForm"
        Me.Text = "OutboundOrdersBookingForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpDates.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelTools.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents PanelTools As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblProcessDescription As Label
    Friend WithEvents lblSku As Label
    Friend WithEvents txtProcessDescription As TextBox
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents LblProcessId As Label
    Friend WithEvents TxtProcessId As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents ChkDates As CheckBox
End Class
