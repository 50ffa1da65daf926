<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncompleteShipmentsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IncompleteShipmentsForm))
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.TxtOutboundOrder = New System.Windows.Forms.TextBox()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.LblOutboundOrder = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPurchase = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtPurchase = New System.Windows.Forms.TextBox()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.PanelHeader = New System.Windows.Forms.Panel()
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
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 147)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(766, 255)
        Me.ReportViewer1.TabIndex = 26
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = Global.DalvaTro.My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(668, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 31)
        Me.BtnSearch.TabIndex = 7
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTools.Location = New System.Drawing.Point(4, 116)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(758, 31)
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
        Me.Panel2.Size = New System.Drawing.Size(758, 32)
        Me.Panel2.TabIndex = 5
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 402)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(766, 24)
        Me.PnlFooter.TabIndex = 27
        '
        'TxtSku
        '
        Me.TxtSku.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSku.Location = New System.Drawing.Point(330, 31)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(120, 20)
        Me.TxtSku.TabIndex = 4
        '
        'TxtOutboundOrder
        '
        Me.TxtOutboundOrder.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOutboundOrder.Location = New System.Drawing.Point(102, 3)
        Me.TxtOutboundOrder.Name = "TxtOutboundOrder"
        Me.TxtOutboundOrder.Size = New System.Drawing.Size(120, 20)
        Me.TxtOutboundOrder.TabIndex = 1
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 5
        '
        'LblOutboundOrder
        '
        Me.LblOutboundOrder.AutoSize = True
        Me.LblOutboundOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOutboundOrder.Location = New System.Drawing.Point(3, 0)
        Me.LblOutboundOrder.Name = "LblOutboundOrder"
        Me.LblOutboundOrder.Size = New System.Drawing.Size(93, 28)
        Me.LblOutboundOrder.TabIndex = 2
        Me.LblOutboundOrder.Text = "OUTBOUNDORDER"
        Me.LblOutboundOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(295, 28)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 29)
        Me.LblSku.TabIndex = 3
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDateCreateEnd
        '
        Me.LblDateCreateEnd.AutoSize = True
        Me.LblDateCreateEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateEnd.Location = New System.Drawing.Point(33, 26)
        Me.LblDateCreateEnd.Name = "LblDateCreateEnd"
        Me.LblDateCreateEnd.Size = New System.Drawing.Size(65, 30)
        Me.LblDateCreateEnd.TabIndex = 15
        Me.LblDateCreateEnd.Text = "DATE_END"
        Me.LblDateCreateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.Location = New System.Drawing.Point(104, 29)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 6
        '
        'LblDateCreateBegin
        '
        Me.LblDateCreateBegin.AutoSize = True
        Me.LblDateCreateBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateBegin.Location = New System.Drawing.Point(23, 0)
        Me.LblDateCreateBegin.Name = "LblDateCreateBegin"
        Me.LblDateCreateBegin.Size = New System.Drawing.Size(75, 26)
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
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(19, 18)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'GrpDates
        '
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Location = New System.Drawing.Point(491, 39)
        Me.GrpDates.Name = "GrpDates"
        Me.GrpDates.Size = New System.Drawing.Size(262, 77)
        Me.GrpDates.TabIndex = 19
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 193.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchase, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOutboundOrder, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOutboundOrder, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchase, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 44)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(463, 57)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'LblPurchase
        '
        Me.LblPurchase.AutoSize = True
        Me.LblPurchase.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchase.Location = New System.Drawing.Point(30, 28)
        Me.LblPurchase.Name = "LblPurchase"
        Me.LblPurchase.Size = New System.Drawing.Size(66, 29)
        Me.LblPurchase.TabIndex = 4
        Me.LblPurchase.Text = "PURCHASE"
        Me.LblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(278, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 5
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPurchase
        '
        Me.TxtPurchase.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPurchase.Location = New System.Drawing.Point(102, 31)
        Me.TxtPurchase.Name = "TxtPurchase"
        Me.TxtPurchase.Size = New System.Drawing.Size(120, 20)
        Me.TxtPurchase.TabIndex = 3
        '
        'TxtOrder
        '
        Me.TxtOrder.Location = New System.Drawing.Point(330, 3)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(120, 20)
        Me.TxtOrder.TabIndex = 2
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
        Me.PanelHeader.Size = New System.Drawing.Size(766, 147)
        Me.PanelHeader.TabIndex = 25
        '
        'IncompleteShipmentsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(766, 426)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "IncompleteShipmentsForm"
        Me.Text = "IncompleteShipmentsForm"
        Me.PanelTools.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GrpDates.ResumeLayout(False)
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
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents TxtOutboundOrder As TextBox
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents LblOutboundOrder As Label
    Friend WithEvents LblSku As Label
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents LblPurchase As Label
    Friend WithEvents LblOrder As Label
    Friend WithEvents TxtPurchase As TextBox
    Friend WithEvents TxtOrder As TextBox
End Class
