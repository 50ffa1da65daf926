<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingTaskLineCtrl
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.PnlLine = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.PnlLine.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlLine
        '
        Me.PnlLine.Controls.Add(Me.Panel7)
        Me.PnlLine.Controls.Add(Me.Panel5)
        Me.PnlLine.Controls.Add(Me.LblSku)
        Me.PnlLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLine.Location = New System.Drawing.Point(0, 0)
        Me.PnlLine.Name = "PnlLine"
        Me.PnlLine.Size = New System.Drawing.Size(658, 56)
        Me.PnlLine.TabIndex = 3
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 28)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(658, 2)
        Me.Panel7.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LblQty)
        Me.Panel5.Controls.Add(Me.LblDescription)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(658, 28)
        Me.Panel5.TabIndex = 4
        '
        'LblQty
        '
        Me.LblQty.AutoSize = True
        Me.LblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQty.Location = New System.Drawing.Point(559, 3)
        Me.LblQty.Name = "LblQty"
        Me.LblQty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblQty.Size = New System.Drawing.Size(30, 24)
        Me.LblQty.TabIndex = 4
        Me.LblQty.Text = "12"
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(5, 5)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(291, 24)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "CLUB SOCIAL EXP PACK X 24 R"
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSku.Location = New System.Drawing.Point(34, 29)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(106, 16)
        Me.LblSku.TabIndex = 4
        Me.LblSku.Text = "75900111051000"
        '
        'PickingTaskLineCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlLine)
        Me.Name = "PickingTaskLineCtrl"
        Me.Size = New System.Drawing.Size(658, 57)
        Me.PnlLine.ResumeLayout(False)
        Me.PnlLine.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlLine As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblQty As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label

End Class
