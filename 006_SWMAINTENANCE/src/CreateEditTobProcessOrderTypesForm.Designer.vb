<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTobProcessOrderTypesForm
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrpInformacion = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkStageAllocation = New System.Windows.Forms.CheckBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblPacking = New System.Windows.Forms.Label()
        Me.LblStageAllocation = New System.Windows.Forms.Label()
        Me.LblSplit = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.ChkPacking = New System.Windows.Forms.CheckBox()
        Me.ChkSplit = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.GrpInformacion.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnSave)
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(710, 35)
        Me.Panel2.TabIndex = 21
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(588, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 35)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Guardar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(651, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(59, 35)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "Cerrar"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 3)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 2
        Me.LblTitle.Text = "Title"
        '
        'GrpInformacion
        '
        Me.GrpInformacion.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpInformacion.Location = New System.Drawing.Point(13, 51)
        Me.GrpInformacion.Name = "GrpInformacion"
        Me.GrpInformacion.Size = New System.Drawing.Size(686, 111)
        Me.GrpInformacion.TabIndex = 20
        Me.GrpInformacion.TabStop = False
        Me.GrpInformacion.Text = "GroupBox1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ChkStageAllocation, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCode, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPacking, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblStageAllocation, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSplit, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkPacking, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkSplit, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(662, 86)
        Me.TableLayoutPanel1.TabIndex = 46
        '
        'ChkStageAllocation
        '
        Me.ChkStageAllocation.AutoSize = True
        Me.ChkStageAllocation.Location = New System.Drawing.Point(463, 53)
        Me.ChkStageAllocation.Name = "ChkStageAllocation"
        Me.ChkStageAllocation.Size = New System.Drawing.Size(15, 14)
        Me.ChkStageAllocation.TabIndex = 5
        Me.ChkStageAllocation.UseVisualStyleBackColor = True
        '
        'LblCode
        '
        Me.LblCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCode.Location = New System.Drawing.Point(3, 0)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(134, 25)
        Me.LblCode.TabIndex = 20
        Me.LblCode.Text = "Codigo:"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Location = New System.Drawing.Point(323, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(134, 25)
        Me.LblName.TabIndex = 18
        Me.LblName.Text = "Nombre"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCode
        '
        Me.TxtCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCode.Enabled = False
        Me.TxtCode.Location = New System.Drawing.Point(143, 3)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(174, 20)
        Me.TxtCode.TabIndex = 0
        '
        'TxtDescription
        '
        Me.TxtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescription.Location = New System.Drawing.Point(143, 28)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(174, 20)
        Me.TxtDescription.TabIndex = 2
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescription.Location = New System.Drawing.Point(3, 25)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(134, 25)
        Me.LblDescription.TabIndex = 25
        Me.LblDescription.Text = "Descripción"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPacking
        '
        Me.LblPacking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPacking.Location = New System.Drawing.Point(3, 50)
        Me.LblPacking.Name = "LblPacking"
        Me.LblPacking.Size = New System.Drawing.Size(134, 25)
        Me.LblPacking.TabIndex = 26
        Me.LblPacking.Text = "Embalaje"
        Me.LblPacking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStageAllocation
        '
        Me.LblStageAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStageAllocation.Location = New System.Drawing.Point(323, 50)
        Me.LblStageAllocation.Name = "LblStageAllocation"
        Me.LblStageAllocation.Size = New System.Drawing.Size(134, 25)
        Me.LblStageAllocation.TabIndex = 28
        Me.LblStageAllocation.Text = "Asignación"
        Me.LblStageAllocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSplit
        '
        Me.LblSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSplit.Location = New System.Drawing.Point(323, 25)
        Me.LblSplit.Name = "LblSplit"
        Me.LblSplit.Size = New System.Drawing.Size(134, 25)
        Me.LblSplit.TabIndex = 19
        Me.LblSplit.Text = "Division"
        Me.LblSplit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TxtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtName.Location = New System.Drawing.Point(463, 3)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(174, 20)
        Me.TxtName.TabIndex = 1
        '
        'ChkPacking
        '
        Me.ChkPacking.AutoSize = True
        Me.ChkPacking.Location = New System.Drawing.Point(143, 53)
        Me.ChkPacking.Name = "ChkPacking"
        Me.ChkPacking.Size = New System.Drawing.Size(15, 14)
        Me.ChkPacking.TabIndex = 4
        Me.ChkPacking.UseVisualStyleBackColor = True
        '
        'ChkSplit
        '
        Me.ChkSplit.AutoSize = True
        Me.ChkSplit.Location = New System.Drawing.Point(463, 28)
        Me.ChkSplit.Name = "ChkSplit"
        Me.ChkSplit.Size = New System.Drawing.Size(15, 14)
        Me.ChkSplit.TabIndex = 3
        Me.ChkSplit.UseVisualStyleBackColor = True
        '
        'CreateEditTobProcessOrderTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 260)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GrpInformacion)
        Me.Name = "CreateEditTobProcessOrderTypesForm"
        Me.Text = "CreateEditTobProcessOrderTypesForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GrpInformacion.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents GrpInformacion As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblCode As Label
    Friend WithEvents LblName As Label
    Friend WithEvents TxtCode As TextBox
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents LblDescription As Label
    Friend WithEvents LblPacking As Label
    Friend WithEvents LblStageAllocation As Label
    Friend WithEvents LblSplit As Label
    Friend WithEvents TxtName As TextBox
    Friend WithEvents ChkStageAllocation As CheckBox
    Friend WithEvents ChkPacking As CheckBox
    Friend WithEvents ChkSplit As CheckBox
End Class
