<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectOrderByFileForm2
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.PnlProgress = New System.Windows.Forms.Panel()
        Me.LblProgressBar = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LbResult = New System.Windows.Forms.Label()
        Me.ChkSkip = New System.Windows.Forms.CheckBox()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PnlFooter.SuspendLayout()
        Me.PnlProgress.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(643, 19)
        Me.PnlHeader.TabIndex = 6
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.PnlProgress)
        Me.PnlFooter.Controls.Add(Me.LbResult)
        Me.PnlFooter.Controls.Add(Me.ChkSkip)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 349)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(643, 86)
        Me.PnlFooter.TabIndex = 7
        '
        'PnlProgress
        '
        Me.PnlProgress.Controls.Add(Me.LblProgressBar)
        Me.PnlProgress.Controls.Add(Me.ProgressBar1)
        Me.PnlProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlProgress.Location = New System.Drawing.Point(0, 40)
        Me.PnlProgress.Name = "PnlProgress"
        Me.PnlProgress.Padding = New System.Windows.Forms.Padding(5)
        Me.PnlProgress.Size = New System.Drawing.Size(643, 46)
        Me.PnlProgress.TabIndex = 4
        '
        'LblProgressBar
        '
        Me.LblProgressBar.AutoSize = True
        Me.LblProgressBar.Location = New System.Drawing.Point(9, 4)
        Me.LblProgressBar.Name = "LblProgressBar"
        Me.LblProgressBar.Size = New System.Drawing.Size(29, 13)
        Me.LblProgressBar.TabIndex = 4
        Me.LblProgressBar.Text = "Listo"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 18)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(633, 23)
        Me.ProgressBar1.TabIndex = 3
        '
        'LbResult
        '
        Me.LbResult.AutoSize = True
        Me.LbResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbResult.Location = New System.Drawing.Point(24, 7)
        Me.LbResult.Name = "LbResult"
        Me.LbResult.Size = New System.Drawing.Size(11, 13)
        Me.LbResult.TabIndex = 2
        Me.LbResult.Text = " "
        '
        'ChkSkip
        '
        Me.ChkSkip.AutoSize = True
        Me.ChkSkip.Location = New System.Drawing.Point(12, 23)
        Me.ChkSkip.Name = "ChkSkip"
        Me.ChkSkip.Size = New System.Drawing.Size(294, 17)
        Me.ChkSkip.TabIndex = 1
        Me.ChkSkip.Text = "Omitir registros con información incompleta o con errores."
        Me.ChkSkip.UseVisualStyleBackColor = True
        Me.ChkSkip.Visible = False
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.Panel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(643, 435)
        Me.PnlBody.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(643, 435)
        Me.Panel1.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(643, 435)
        Me.DataGridView1.TabIndex = 2
        '
        'SelectOrderByFileForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(643, 435)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "SelectOrderByFileForm2"
        Me.Text = "SelectOrderByFileForm2"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.PnlProgress.ResumeLayout(False)
        Me.PnlProgress.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents PnlProgress As Panel
    Friend WithEvents LblProgressBar As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LbResult As Label
    Friend WithEvents ChkSkip As CheckBox
    Friend WithEvents PnlBody As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DataGridView1 As DataGridView
End Class
