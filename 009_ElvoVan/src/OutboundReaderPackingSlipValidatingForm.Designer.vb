<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundReaderPackingSlipValidatingForm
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
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.LblOrderValue = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.TxtQty = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.BtnRestart = New System.Windows.Forms.Button()
        Me.BtnClosePackingSlip = New System.Windows.Forms.Button()
        Me.PnlHeader.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.BackColor = System.Drawing.Color.White
        Me.PnlHeader.Controls.Add(Me.LblTitle)
        Me.PnlHeader.Controls.Add(Me.LblPackingSlip)
        Me.PnlHeader.Controls.Add(Me.TxtPackingSlip)
        Me.PnlHeader.Controls.Add(Me.LblOrder)
        Me.PnlHeader.Controls.Add(Me.LblOrderValue)
        Me.PnlHeader.Controls.Add(Me.LblSku)
        Me.PnlHeader.Controls.Add(Me.TxtSku)
        Me.PnlHeader.Controls.Add(Me.LblQty)
        Me.PnlHeader.Controls.Add(Me.TxtQty)
        Me.PnlHeader.Controls.Add(Me.ProgressBar1)
        Me.PnlHeader.Controls.Add(Me.LblTotal)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(884, 112)
        Me.PnlHeader.TabIndex = 0
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(55, 20)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "TITLE"
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.Location = New System.Drawing.Point(12, 45)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(90, 20)
        Me.LblPackingSlip.TabIndex = 1
        Me.LblPackingSlip.Text = "PACKING SLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.Location = New System.Drawing.Point(108, 45)
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(150, 20)
        Me.TxtPackingSlip.TabIndex = 2
        '
        'LblOrder
        '
        Me.LblOrder.Location = New System.Drawing.Point(270, 45)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(80, 20)
        Me.LblOrder.TabIndex = 3
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrderValue
        '
        Me.LblOrderValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderValue.Location = New System.Drawing.Point(356, 45)
        Me.LblOrderValue.Name = "LblOrderValue"
        Me.LblOrderValue.Size = New System.Drawing.Size(200, 20)
        Me.LblOrderValue.TabIndex = 4
        Me.LblOrderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSku
        '
        Me.LblSku.Location = New System.Drawing.Point(12, 78)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(90, 20)
        Me.LblSku.TabIndex = 5
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(108, 78)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(150, 20)
        Me.TxtSku.TabIndex = 7
        '
        'LblQty
        '
        Me.LblQty.Location = New System.Drawing.Point(270, 78)
        Me.LblQty.Name = "LblQty"
        Me.LblQty.Size = New System.Drawing.Size(80, 20)
        Me.LblQty.TabIndex = 8
        Me.LblQty.Text = "QTY"
        Me.LblQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtQty
        '
        Me.TxtQty.Location = New System.Drawing.Point(356, 78)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.Size = New System.Drawing.Size(80, 20)
        Me.TxtQty.TabIndex = 6
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(460, 78)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(250, 20)
        Me.ProgressBar1.TabIndex = 9
        '
        'LblTotal
        '
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(720, 78)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(150, 20)
        Me.LblTotal.TabIndex = 10
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 112)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(884, 404)
        Me.DataGridView1.TabIndex = 11
        Me.DataGridView1.TabStop = False
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.BtnRestart)
        Me.PnlFooter.Controls.Add(Me.BtnClosePackingSlip)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 516)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(884, 46)
        Me.PnlFooter.TabIndex = 12
        '
        'BtnRestart
        '
        Me.BtnRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRestart.Location = New System.Drawing.Point(592, 8)
        Me.BtnRestart.Name = "BtnRestart"
        Me.BtnRestart.Size = New System.Drawing.Size(130, 30)
        Me.BtnRestart.TabIndex = 13
        Me.BtnRestart.Text = "RESTART"
        Me.BtnRestart.UseVisualStyleBackColor = True
        '
        'BtnClosePackingSlip
        '
        Me.BtnClosePackingSlip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClosePackingSlip.Location = New System.Drawing.Point(732, 8)
        Me.BtnClosePackingSlip.Name = "BtnClosePackingSlip"
        Me.BtnClosePackingSlip.Size = New System.Drawing.Size(140, 30)
        Me.BtnClosePackingSlip.TabIndex = 14
        Me.BtnClosePackingSlip.Text = "CLOSE"
        Me.BtnClosePackingSlip.UseVisualStyleBackColor = True
        '
        'OutboundReaderPackingSlipValidatingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PnlHeader)
        Me.KeyPreview = True
        Me.Name = "OutboundReaderPackingSlipValidatingForm"
        Me.Text = "OutboundReaderPackingSlipValidatingForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlHeader As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents TxtPackingSlip As TextBox
    Friend WithEvents LblOrder As Label
    Friend WithEvents LblOrderValue As Label
    Friend WithEvents LblSku As Label
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents LblQty As Label
    Friend WithEvents TxtQty As TextBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblTotal As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents BtnRestart As Button
    Friend WithEvents BtnClosePackingSlip As Button
End Class
