<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIATreeViewDialog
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
        Me.tvComboBox = New System.Windows.Forms.TreeView()
        Me.SuspendLayout()
        '
        'tvComboBox
        '
        Me.tvComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvComboBox.Location = New System.Drawing.Point(0, 0)
        Me.tvComboBox.Name = "tvComboBox"
        Me.tvComboBox.Size = New System.Drawing.Size(333, 240)
        Me.tvComboBox.TabIndex = 0
        '
        'TreeViewDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.tvComboBox)
        Me.Name = "TreeViewDialog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tvComboBox As System.Windows.Forms.TreeView
End Class
