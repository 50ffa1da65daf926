<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEanStructureLinesForm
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
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.CmbCodeM = New System.Windows.Forms.ComboBox()
        Me.LblObject = New System.Windows.Forms.Label()
        Me.LblExpresion = New System.Windows.Forms.Label()
        Me.RtbExpresion = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(761, 448)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(63, 26)
        Me.BtnCancel.TabIndex = 43
        Me.BtnCancel.Text = "Cancelar"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(692, 448)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 26)
        Me.BtnSave.TabIndex = 42
        Me.BtnSave.Text = "Aceptar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'CmbCodeM
        '
        Me.CmbCodeM.FormattingEnabled = True
        Me.CmbCodeM.Location = New System.Drawing.Point(12, 69)
        Me.CmbCodeM.Name = "CmbCodeM"
        Me.CmbCodeM.Size = New System.Drawing.Size(202, 21)
        Me.CmbCodeM.TabIndex = 44
        '
        'LblObject
        '
        Me.LblObject.AutoSize = True
        Me.LblObject.Location = New System.Drawing.Point(9, 53)
        Me.LblObject.Name = "LblObject"
        Me.LblObject.Size = New System.Drawing.Size(40, 13)
        Me.LblObject.TabIndex = 45
        Me.LblObject.Text = "Codigo"
        '
        'LblExpresion
        '
        Me.LblExpresion.AutoSize = True
        Me.LblExpresion.Location = New System.Drawing.Point(9, 108)
        Me.LblExpresion.Name = "LblExpresion"
        Me.LblExpresion.Size = New System.Drawing.Size(40, 13)
        Me.LblExpresion.TabIndex = 46
        Me.LblExpresion.Text = "Codigo"
        '
        'RtbExpresion
        '
        Me.RtbExpresion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RtbExpresion.Location = New System.Drawing.Point(12, 126)
        Me.RtbExpresion.Name = "RtbExpresion"
        Me.RtbExpresion.Size = New System.Drawing.Size(812, 316)
        Me.RtbExpresion.TabIndex = 48
        Me.RtbExpresion.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(836, 32)
        Me.Panel2.TabIndex = 49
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
        'CreateEanStructureLinesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 486)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.RtbExpresion)
        Me.Controls.Add(Me.LblExpresion)
        Me.Controls.Add(Me.CmbCodeM)
        Me.Controls.Add(Me.LblObject)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSave)
        Me.Name = "CreateEanStructureLinesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEanStructureLinesForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents CmbCodeM As System.Windows.Forms.ComboBox
    Friend WithEvents LblObject As System.Windows.Forms.Label
    Friend WithEvents LblExpresion As System.Windows.Forms.Label
    Friend WithEvents RtbExpresion As RichTextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
End Class
