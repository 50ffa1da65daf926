<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingZoneTasksForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickingZoneTasksForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.TxtProcess = New System.Windows.Forms.TextBox()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.TxtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.LblPurchaseOrder = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblSkuLbl = New System.Windows.Forms.Label()
        Me.LblLpnCode = New System.Windows.Forms.Label()
        Me.LblCaseCode = New System.Windows.Forms.Label()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.TxtCaseCode = New System.Windows.Forms.TextBox()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelHeader.Size = New System.Drawing.Size(884, 158)
        Me.PanelHeader.TabIndex = 20
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(876, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(786, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 4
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
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 137.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 242.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcess, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtProcess, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderId, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderId, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchaseOrder, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchaseOrder, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSkuLbl, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpnCode, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCaseCode, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLpnCode, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCaseCode, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(860, 85)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblProcess
        '
        Me.LblProcess.AutoSize = True
        Me.LblProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcess.Location = New System.Drawing.Point(59, 0)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(58, 28)
        Me.LblProcess.TabIndex = 6
        Me.LblProcess.Text = "PROCESS"
        Me.LblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtProcess
        '
        Me.TxtProcess.Location = New System.Drawing.Point(123, 3)
        Me.TxtProcess.Name = "TxtProcess"
        Me.TxtProcess.Size = New System.Drawing.Size(120, 20)
        Me.TxtProcess.TabIndex = 1
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Location = New System.Drawing.Point(301, 0)
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.Size = New System.Drawing.Size(60, 28)
        Me.LblOrderId.TabIndex = 5
        Me.LblOrderId.Text = "ORDER ID"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrderId
        '
        Me.TxtOrderId.Location = New System.Drawing.Point(367, 3)
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(120, 20)
        Me.TxtOrderId.TabIndex = 2
        '
        'TxtPurchaseOrder
        '
        Me.TxtPurchaseOrder.Location = New System.Drawing.Point(367, 31)
        Me.TxtPurchaseOrder.Name = "TxtPurchaseOrder"
        Me.TxtPurchaseOrder.Size = New System.Drawing.Size(120, 20)
        Me.TxtPurchaseOrder.TabIndex = 4
        '
        'LblPurchaseOrder
        '
        Me.LblPurchaseOrder.AutoSize = True
        Me.LblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchaseOrder.Location = New System.Drawing.Point(295, 28)
        Me.LblPurchaseOrder.Name = "LblPurchaseOrder"
        Me.LblPurchaseOrder.Size = New System.Drawing.Size(66, 28)
        Me.LblPurchaseOrder.TabIndex = 12
        Me.LblPurchaseOrder.Text = "PURCHASE ORDER"
        Me.LblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(71, 28)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 11
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TxtOrder.Location = New System.Drawing.Point(123, 31)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(120, 20)
        Me.TxtOrder.TabIndex = 3
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(621, 59)
        Me.TxtSku.MaxLength = 128
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(120, 20)
        Me.TxtSku.TabIndex = 7
        '
        'LblSkuLbl
        '
        Me.LblSkuLbl.AutoSize = True
        Me.LblSkuLbl.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSkuLbl.Location = New System.Drawing.Point(586, 56)
        Me.LblSkuLbl.Name = "LblSkuLbl"
        Me.LblSkuLbl.Size = New System.Drawing.Size(29, 28)
        Me.LblSkuLbl.TabIndex = 3
        Me.LblSkuLbl.Text = "SKU"
        Me.LblSkuLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLpnCode
        '
        Me.LblLpnCode.AutoSize = True
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnCode.Location = New System.Drawing.Point(56, 56)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(61, 28)
        Me.LblLpnCode.TabIndex = 15
        Me.LblLpnCode.Text = "LPN CODE"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCaseCode
        '
        Me.LblCaseCode.AutoSize = True
        Me.LblCaseCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCaseCode.Location = New System.Drawing.Point(293, 56)
        Me.LblCaseCode.Name = "LblCaseCode"
        Me.LblCaseCode.Size = New System.Drawing.Size(68, 28)
        Me.LblCaseCode.TabIndex = 10
        Me.LblCaseCode.Text = "CASE CODE"
        Me.LblCaseCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Location = New System.Drawing.Point(123, 59)
        Me.TxtLpnCode.MaxLength = 128
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(120, 20)
        Me.TxtLpnCode.TabIndex = 5
        '
        'TxtCaseCode
        '
        Me.TxtCaseCode.Location = New System.Drawing.Point(367, 59)
        Me.TxtCaseCode.Name = "TxtCaseCode"
        Me.TxtCaseCode.Size = New System.Drawing.Size(120, 20)
        Me.TxtCaseCode.TabIndex = 6
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 538)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(884, 24)
        Me.PnlFooter.TabIndex = 21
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
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 158)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(884, 380)
        Me.ReportViewer1.TabIndex = 22
        '
        'PickingZoneTasksForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "PickingZoneTasksForm"
        Me.Text = "PickingZoneTasks"
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblProcess As Label
    Friend WithEvents TxtProcess As TextBox
    Friend WithEvents LblOrderId As Label
    Friend WithEvents LblCaseCode As Label
    Friend WithEvents TxtOrderId As TextBox
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents LblSkuLbl As Label
    Friend WithEvents TxtCaseCode As TextBox
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents LblOrder As Label
    Friend WithEvents LblPurchaseOrder As Label
    Friend WithEvents TxtOrder As TextBox
    Friend WithEvents TxtPurchaseOrder As TextBox
    Friend WithEvents LblLpnCode As Label
    Friend WithEvents TxtLpnCode As TextBox
End Class
