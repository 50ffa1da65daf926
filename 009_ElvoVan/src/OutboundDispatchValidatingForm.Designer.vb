<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundDispatchValidatingForm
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
        Me.LblTask = New System.Windows.Forms.Label()
        Me.TxtTask = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PnlHeader.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.BackColor = System.Drawing.Color.White
        Me.PnlHeader.Controls.Add(Me.LblTitle)
        Me.PnlHeader.Controls.Add(Me.LblTask)
        Me.PnlHeader.Controls.Add(Me.TxtTask)
        Me.PnlHeader.Controls.Add(Me.LblPackingSlip)
        Me.PnlHeader.Controls.Add(Me.TxtPackingSlip)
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
        'LblTask
        '
        Me.LblTask.Location = New System.Drawing.Point(12, 45)
        Me.LblTask.Name = "LblTask"
        Me.LblTask.Size = New System.Drawing.Size(130, 20)
        Me.LblTask.TabIndex = 1
        Me.LblTask.Text = "TASK"
        Me.LblTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTask
        '
        Me.TxtTask.Location = New System.Drawing.Point(148, 45)
        Me.TxtTask.Name = "TxtTask"
        Me.TxtTask.Size = New System.Drawing.Size(150, 20)
        Me.TxtTask.TabIndex = 2
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.Location = New System.Drawing.Point(12, 78)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(130, 20)
        Me.LblPackingSlip.TabIndex = 3
        Me.LblPackingSlip.Text = "PACKING SLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.Location = New System.Drawing.Point(148, 78)
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(150, 20)
        Me.TxtPackingSlip.TabIndex = 4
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
        Me.DataGridView1.Size = New System.Drawing.Size(884, 450)
        Me.DataGridView1.TabIndex = 11
        Me.DataGridView1.TabStop = False
        '
        'OutboundDispatchValidatingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PnlHeader)
        Me.KeyPreview = True
        Me.Name = "OutboundDispatchValidatingForm"
        Me.Text = "OutboundDispatchValidatingForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlHeader As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents LblTask As Label
    Friend WithEvents TxtTask As TextBox
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents TxtPackingSlip As TextBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblTotal As Label
    Friend WithEvents DataGridView1 As DataGridView
End Class
