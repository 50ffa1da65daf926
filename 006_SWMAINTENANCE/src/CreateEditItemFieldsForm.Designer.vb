<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditItemFieldsForm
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
        Me.GrbPersonalInformation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblType = New System.Windows.Forms.Label()
        Me.LblDefaultValue = New System.Windows.Forms.Label()
        Me.CmbListValues = New System.Windows.Forms.ComboBox()
        Me.ChkMandatory = New System.Windows.Forms.CheckBox()
        Me.LblMandatory = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.CmbList = New System.Windows.Forms.ComboBox()
        Me.LblList = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrbPersonalInformation.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrbPersonalInformation
        '
        Me.GrbPersonalInformation.Controls.Add(Me.TableLayoutPanel1)
        Me.GrbPersonalInformation.Location = New System.Drawing.Point(12, 44)
        Me.GrbPersonalInformation.Name = "GrbPersonalInformation"
        Me.GrbPersonalInformation.Size = New System.Drawing.Size(698, 190)
        Me.GrbPersonalInformation.TabIndex = 0
        Me.GrbPersonalInformation.TabStop = False
        Me.GrbPersonalInformation.Text = "Informacion Personal"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblType, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDefaultValue, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbListValues, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkMandatory, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMandatory, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbType, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbList, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblList, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(9, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(478, 137)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'LblType
        '
        Me.LblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblType.Location = New System.Drawing.Point(3, 0)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(134, 23)
        Me.LblType.TabIndex = 34
        Me.LblType.Text = "Tipo Material"
        Me.LblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDefaultValue
        '
        Me.LblDefaultValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDefaultValue.Location = New System.Drawing.Point(3, 69)
        Me.LblDefaultValue.Name = "LblDefaultValue"
        Me.LblDefaultValue.Size = New System.Drawing.Size(134, 23)
        Me.LblDefaultValue.TabIndex = 37
        Me.LblDefaultValue.Text = "Valor por Defecto"
        Me.LblDefaultValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbListValues
        '
        Me.CmbListValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbListValues.FormattingEnabled = True
        Me.CmbListValues.Location = New System.Drawing.Point(143, 72)
        Me.CmbListValues.Name = "CmbListValues"
        Me.CmbListValues.Size = New System.Drawing.Size(174, 21)
        Me.CmbListValues.TabIndex = 3
        '
        'ChkMandatory
        '
        Me.ChkMandatory.AutoSize = True
        Me.ChkMandatory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkMandatory.Location = New System.Drawing.Point(143, 49)
        Me.ChkMandatory.Name = "ChkMandatory"
        Me.ChkMandatory.Size = New System.Drawing.Size(174, 17)
        Me.ChkMandatory.TabIndex = 2
        Me.ChkMandatory.UseVisualStyleBackColor = True
        '
        'LblMandatory
        '
        Me.LblMandatory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMandatory.Location = New System.Drawing.Point(3, 46)
        Me.LblMandatory.Name = "LblMandatory"
        Me.LblMandatory.Size = New System.Drawing.Size(134, 23)
        Me.LblMandatory.TabIndex = 40
        Me.LblMandatory.Text = "Requerido"
        Me.LblMandatory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbType
        '
        Me.CmbType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Location = New System.Drawing.Point(143, 3)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(174, 21)
        Me.CmbType.TabIndex = 0
        '
        'CmbList
        '
        Me.CmbList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbList.FormattingEnabled = True
        Me.CmbList.Location = New System.Drawing.Point(143, 26)
        Me.CmbList.Name = "CmbList"
        Me.CmbList.Size = New System.Drawing.Size(174, 21)
        Me.CmbList.TabIndex = 1
        '
        'LblList
        '
        Me.LblList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblList.Location = New System.Drawing.Point(3, 23)
        Me.LblList.Name = "LblList"
        Me.LblList.Size = New System.Drawing.Size(134, 23)
        Me.LblList.TabIndex = 33
        Me.LblList.Text = "Lista Valores"
        Me.LblList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel2.Size = New System.Drawing.Size(725, 26)
        Me.Panel2.TabIndex = 1
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(603, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 26)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Guardar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(666, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(59, 26)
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
        'CreateEditItemFieldsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 301)
        Me.Controls.Add(Me.GrbPersonalInformation)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateEditItemFieldsForm"
        Me.Text = "CreateEditItemFieldsForm"
        Me.GrbPersonalInformation.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrbPersonalInformation As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents LblMandatory As Label
    Friend WithEvents ChkMandatory As CheckBox
    Friend WithEvents CmbListValues As ComboBox
    Friend WithEvents LblDefaultValue As Label
    Friend WithEvents CmbList As ComboBox
    Friend WithEvents CmbType As ComboBox
    Friend WithEvents LblType As Label
    Friend WithEvents LblList As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
