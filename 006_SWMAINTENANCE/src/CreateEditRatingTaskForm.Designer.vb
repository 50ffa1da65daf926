<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditRatingTaskForm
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
        Me.LblDateTo = New System.Windows.Forms.Label()
        Me.DtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.CmbTaskType = New System.Windows.Forms.ComboBox()
        Me.LblTask = New System.Windows.Forms.Label()
        Me.LblDateFrom = New System.Windows.Forms.Label()
        Me.LblScale = New System.Windows.Forms.Label()
        Me.DtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.CmbScale = New System.Windows.Forms.ComboBox()
        Me.TxtMaxValue = New System.Windows.Forms.TextBox()
        Me.TxtMinValue = New System.Windows.Forms.TextBox()
        Me.TxtMaxValueScore = New System.Windows.Forms.TextBox()
        Me.TxtMinValueScore = New System.Windows.Forms.TextBox()
        Me.TxtEachQty = New System.Windows.Forms.TextBox()
        Me.LblMaxValueScore = New System.Windows.Forms.Label()
        Me.LblMinValueScore = New System.Windows.Forms.Label()
        Me.LblMaxValue = New System.Windows.Forms.Label()
        Me.LblMinValue = New System.Windows.Forms.Label()
        Me.LblEachQty = New System.Windows.Forms.Label()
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
        Me.Panel2.Size = New System.Drawing.Size(727, 26)
        Me.Panel2.TabIndex = 23
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(605, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 26)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Guardar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(668, 0)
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
        'GrpInformacion
        '
        Me.GrpInformacion.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpInformacion.Location = New System.Drawing.Point(11, 54)
        Me.GrpInformacion.Name = "GrpInformacion"
        Me.GrpInformacion.Size = New System.Drawing.Size(686, 172)
        Me.GrpInformacion.TabIndex = 1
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
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateTo, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateTo, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTaskType, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTask, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateFrom, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblScale, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateFrom, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbScale, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMaxValue, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMinValue, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMaxValueScore, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMinValueScore, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtEachQty, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMaxValueScore, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMinValueScore, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMaxValue, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMinValue, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblEachQty, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(662, 130)
        Me.TableLayoutPanel1.TabIndex = 46
        '
        'LblDateTo
        '
        Me.LblDateTo.Location = New System.Drawing.Point(323, 25)
        Me.LblDateTo.Name = "LblDateTo"
        Me.LblDateTo.Size = New System.Drawing.Size(134, 24)
        Me.LblDateTo.TabIndex = 39
        Me.LblDateTo.Text = "Fecha"
        Me.LblDateTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateTo
        '
        Me.DtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDateTo.Location = New System.Drawing.Point(463, 28)
        Me.DtpDateTo.Name = "DtpDateTo"
        Me.DtpDateTo.Size = New System.Drawing.Size(174, 20)
        Me.DtpDateTo.TabIndex = 3
        '
        'CmbTaskType
        '
        Me.CmbTaskType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTaskType.FormattingEnabled = True
        Me.CmbTaskType.Location = New System.Drawing.Point(143, 3)
        Me.CmbTaskType.Name = "CmbTaskType"
        Me.CmbTaskType.Size = New System.Drawing.Size(174, 21)
        Me.CmbTaskType.TabIndex = 0
        '
        'LblTask
        '
        Me.LblTask.Location = New System.Drawing.Point(3, 0)
        Me.LblTask.Name = "LblTask"
        Me.LblTask.Size = New System.Drawing.Size(134, 24)
        Me.LblTask.TabIndex = 20
        Me.LblTask.Text = "Tarea"
        Me.LblTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDateFrom
        '
        Me.LblDateFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDateFrom.Location = New System.Drawing.Point(3, 25)
        Me.LblDateFrom.Name = "LblDateFrom"
        Me.LblDateFrom.Size = New System.Drawing.Size(134, 25)
        Me.LblDateFrom.TabIndex = 25
        Me.LblDateFrom.Text = "Fecha"
        Me.LblDateFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblScale
        '
        Me.LblScale.Location = New System.Drawing.Point(323, 0)
        Me.LblScale.Name = "LblScale"
        Me.LblScale.Size = New System.Drawing.Size(134, 24)
        Me.LblScale.TabIndex = 38
        Me.LblScale.Text = "Escala"
        Me.LblScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateFrom
        '
        Me.DtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDateFrom.Location = New System.Drawing.Point(143, 28)
        Me.DtpDateFrom.Name = "DtpDateFrom"
        Me.DtpDateFrom.Size = New System.Drawing.Size(174, 20)
        Me.DtpDateFrom.TabIndex = 2
        '
        'CmbScale
        '
        Me.CmbScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbScale.FormattingEnabled = True
        Me.CmbScale.Location = New System.Drawing.Point(463, 3)
        Me.CmbScale.Name = "CmbScale"
        Me.CmbScale.Size = New System.Drawing.Size(174, 21)
        Me.CmbScale.TabIndex = 1
        '
        'TxtMaxValue
        '
        Me.TxtMaxValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMaxValue.Location = New System.Drawing.Point(143, 103)
        Me.TxtMaxValue.Name = "TxtMaxValue"
        Me.TxtMaxValue.Size = New System.Drawing.Size(174, 20)
        Me.TxtMaxValue.TabIndex = 7
        '
        'TxtMinValue
        '
        Me.TxtMinValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMinValue.Location = New System.Drawing.Point(143, 78)
        Me.TxtMinValue.Name = "TxtMinValue"
        Me.TxtMinValue.Size = New System.Drawing.Size(174, 20)
        Me.TxtMinValue.TabIndex = 5
        '
        'TxtMaxValueScore
        '
        Me.TxtMaxValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMaxValueScore.Location = New System.Drawing.Point(463, 103)
        Me.TxtMaxValueScore.Name = "TxtMaxValueScore"
        Me.TxtMaxValueScore.Size = New System.Drawing.Size(174, 20)
        Me.TxtMaxValueScore.TabIndex = 8
        '
        'TxtMinValueScore
        '
        Me.TxtMinValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMinValueScore.Location = New System.Drawing.Point(463, 78)
        Me.TxtMinValueScore.Name = "TxtMinValueScore"
        Me.TxtMinValueScore.Size = New System.Drawing.Size(174, 20)
        Me.TxtMinValueScore.TabIndex = 6
        '
        'TxtEachQty
        '
        Me.TxtEachQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEachQty.Location = New System.Drawing.Point(143, 53)
        Me.TxtEachQty.Name = "TxtEachQty"
        Me.TxtEachQty.Size = New System.Drawing.Size(174, 20)
        Me.TxtEachQty.TabIndex = 4
        '
        'LblMaxValueScore
        '
        Me.LblMaxValueScore.Location = New System.Drawing.Point(323, 100)
        Me.LblMaxValueScore.Name = "LblMaxValueScore"
        Me.LblMaxValueScore.Size = New System.Drawing.Size(134, 24)
        Me.LblMaxValueScore.TabIndex = 41
        Me.LblMaxValueScore.Text = "Puntaje Máximo"
        Me.LblMaxValueScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMinValueScore
        '
        Me.LblMinValueScore.Location = New System.Drawing.Point(323, 75)
        Me.LblMinValueScore.Name = "LblMinValueScore"
        Me.LblMinValueScore.Size = New System.Drawing.Size(134, 24)
        Me.LblMinValueScore.TabIndex = 40
        Me.LblMinValueScore.Text = "Puntaje Mínimo"
        Me.LblMinValueScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMaxValue
        '
        Me.LblMaxValue.Location = New System.Drawing.Point(3, 100)
        Me.LblMaxValue.Name = "LblMaxValue"
        Me.LblMaxValue.Size = New System.Drawing.Size(134, 24)
        Me.LblMaxValue.TabIndex = 43
        Me.LblMaxValue.Text = "Valor Máximo"
        Me.LblMaxValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMinValue
        '
        Me.LblMinValue.Location = New System.Drawing.Point(3, 75)
        Me.LblMinValue.Name = "LblMinValue"
        Me.LblMinValue.Size = New System.Drawing.Size(134, 24)
        Me.LblMinValue.TabIndex = 42
        Me.LblMinValue.Text = "Valor Mínimo"
        Me.LblMinValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEachQty
        '
        Me.LblEachQty.Location = New System.Drawing.Point(3, 50)
        Me.LblEachQty.Name = "LblEachQty"
        Me.LblEachQty.Size = New System.Drawing.Size(134, 24)
        Me.LblEachQty.TabIndex = 39
        Me.LblEachQty.Text = "Media Base"
        Me.LblEachQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CreateEditRatingTaskForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 248)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GrpInformacion)
        Me.Name = "CreateEditRatingTaskForm"
        Me.Text = "CreateEditRatingTaskForm"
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbTaskType As System.Windows.Forms.ComboBox
    Friend WithEvents LblTask As System.Windows.Forms.Label
    Friend WithEvents LblDateFrom As System.Windows.Forms.Label
    Friend WithEvents TxtMaxValueScore As TextBox
    Friend WithEvents TxtMaxValue As TextBox
    Friend WithEvents TxtMinValueScore As TextBox
    Friend WithEvents TxtEachQty As TextBox
    Friend WithEvents TxtMinValue As TextBox
    Friend WithEvents LblScale As Label
    Friend WithEvents LblEachQty As Label
    Friend WithEvents LblMinValueScore As Label
    Friend WithEvents LblMaxValueScore As Label
    Friend WithEvents LblMinValue As Label
    Friend WithEvents LblMaxValue As Label
    Friend WithEvents DtpDateFrom As DateTimePicker
    Friend WithEvents CmbScale As ComboBox
    Friend WithEvents DtpDateTo As DateTimePicker
    Friend WithEvents LblDateTo As Label
End Class
