<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateProcessInterfaceSapForm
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
        Me.GrbPersonalInformation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblMandatory = New System.Windows.Forms.Label()
        Me.LblList = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.rbInbound = New System.Windows.Forms.RadioButton()
        Me.rbOutbound = New System.Windows.Forms.RadioButton()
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
        Me.GrbPersonalInformation.Text = "Parametros de Ejecución"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 206.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblMandatory, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpDateStart, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpDateEnd, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.rbInbound, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.rbOutbound, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(9, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(654, 137)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'LblMandatory
        '
        Me.LblMandatory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMandatory.Location = New System.Drawing.Point(3, 46)
        Me.LblMandatory.Name = "LblMandatory"
        Me.LblMandatory.Size = New System.Drawing.Size(108, 23)
        Me.LblMandatory.TabIndex = 40
        Me.LblMandatory.Text = "Tipo:"
        Me.LblMandatory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblList
        '
        Me.LblList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblList.Location = New System.Drawing.Point(3, 23)
        Me.LblList.Name = "LblList"
        Me.LblList.Size = New System.Drawing.Size(108, 23)
        Me.LblList.TabIndex = 33
        Me.LblList.Text = "Fecha Inicial:"
        Me.LblList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(323, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 23)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Fecha Final:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDateStart
        '
        Me.dtpDateStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateStart.Location = New System.Drawing.Point(117, 26)
        Me.dtpDateStart.Name = "dtpDateStart"
        Me.dtpDateStart.Size = New System.Drawing.Size(200, 20)
        Me.dtpDateStart.TabIndex = 43
        '
        'dtpDateEnd
        '
        Me.dtpDateEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateEnd.Location = New System.Drawing.Point(408, 26)
        Me.dtpDateEnd.Name = "dtpDateEnd"
        Me.dtpDateEnd.Size = New System.Drawing.Size(188, 20)
        Me.dtpDateEnd.TabIndex = 44
        '
        'rbInbound
        '
        Me.rbInbound.AutoSize = True
        Me.rbInbound.Checked = True
        Me.rbInbound.Location = New System.Drawing.Point(117, 49)
        Me.rbInbound.Name = "rbInbound"
        Me.rbInbound.Size = New System.Drawing.Size(122, 17)
        Me.rbInbound.TabIndex = 45
        Me.rbInbound.TabStop = True
        Me.rbInbound.Text = "Conciliación Entrada"
        Me.rbInbound.UseVisualStyleBackColor = True
        '
        'rbOutbound
        '
        Me.rbOutbound.AutoSize = True
        Me.rbOutbound.Location = New System.Drawing.Point(117, 72)
        Me.rbOutbound.Name = "rbOutbound"
        Me.rbOutbound.Size = New System.Drawing.Size(114, 17)
        Me.rbOutbound.TabIndex = 46
        Me.rbOutbound.TabStop = True
        Me.rbOutbound.Text = "Conciliación Salida"
        Me.rbOutbound.UseVisualStyleBackColor = True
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
        'CreateProcessInterfaceSapForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 301)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrbPersonalInformation)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateProcessInterfaceSapForm"
        Me.Text = "CreateEditItemFieldsForm"
        Me.GrbPersonalInformation.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrbPersonalInformation As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblMandatory As System.Windows.Forms.Label
    Friend WithEvents LblList As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbInbound As System.Windows.Forms.RadioButton
    Friend WithEvents rbOutbound As System.Windows.Forms.RadioButton
End Class
