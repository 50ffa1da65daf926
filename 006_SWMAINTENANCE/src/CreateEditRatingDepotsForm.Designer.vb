<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditRatingDepotsForm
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrpInformacion = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateTo = New System.Windows.Forms.Label()
        Me.DtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LblDateFrom = New System.Windows.Forms.Label()
        Me.DtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LblScale = New System.Windows.Forms.Label()
        Me.CmbScale = New System.Windows.Forms.ComboBox()
        Me.LblMinValueScore = New System.Windows.Forms.Label()
        Me.LblMaxValueScore = New System.Windows.Forms.Label()
        Me.TxtMinValueScore = New System.Windows.Forms.TextBox()
        Me.TxtMaxValueScore = New System.Windows.Forms.TextBox()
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
        Me.Panel2.Size = New System.Drawing.Size(725, 26)
        Me.Panel2.TabIndex = 25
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
        'GrpInformacion
        '
        Me.GrpInformacion.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpInformacion.Location = New System.Drawing.Point(11, 55)
        Me.GrpInformacion.Name = "GrpInformacion"
        Me.GrpInformacion.Size = New System.Drawing.Size(686, 144)
        Me.GrpInformacion.TabIndex = 24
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
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateFrom, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateFrom, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblScale, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbScale, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMinValueScore, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMaxValueScore, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMinValueScore, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMaxValueScore, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(662, 90)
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
        'DtpDateFrom
        '
        Me.DtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDateFrom.Location = New System.Drawing.Point(143, 28)
        Me.DtpDateFrom.Name = "DtpDateFrom"
        Me.DtpDateFrom.Size = New System.Drawing.Size(174, 20)
        Me.DtpDateFrom.TabIndex = 2
        '
        'LblScale
        '
        Me.LblScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblScale.Location = New System.Drawing.Point(3, 0)
        Me.LblScale.Name = "LblScale"
        Me.LblScale.Size = New System.Drawing.Size(134, 25)
        Me.LblScale.TabIndex = 38
        Me.LblScale.Text = "Escala"
        Me.LblScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbScale
        '
        Me.CmbScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbScale.FormattingEnabled = True
        Me.CmbScale.Location = New System.Drawing.Point(143, 3)
        Me.CmbScale.Name = "CmbScale"
        Me.CmbScale.Size = New System.Drawing.Size(174, 21)
        Me.CmbScale.TabIndex = 1
        '
        'LblMinValueScore
        '
        Me.LblMinValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMinValueScore.Location = New System.Drawing.Point(3, 50)
        Me.LblMinValueScore.Name = "LblMinValueScore"
        Me.LblMinValueScore.Size = New System.Drawing.Size(134, 25)
        Me.LblMinValueScore.TabIndex = 40
        Me.LblMinValueScore.Text = "Puntaje Mínimo"
        Me.LblMinValueScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMaxValueScore
        '
        Me.LblMaxValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMaxValueScore.Location = New System.Drawing.Point(323, 50)
        Me.LblMaxValueScore.Name = "LblMaxValueScore"
        Me.LblMaxValueScore.Size = New System.Drawing.Size(134, 25)
        Me.LblMaxValueScore.TabIndex = 41
        Me.LblMaxValueScore.Text = "Puntaje Máximo"
        Me.LblMaxValueScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMinValueScore
        '
        Me.TxtMinValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMinValueScore.Location = New System.Drawing.Point(143, 53)
        Me.TxtMinValueScore.Name = "TxtMinValueScore"
        Me.TxtMinValueScore.Size = New System.Drawing.Size(174, 20)
        Me.TxtMinValueScore.TabIndex = 6
        '
        'TxtMaxValueScore
        '
        Me.TxtMaxValueScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMaxValueScore.Location = New System.Drawing.Point(463, 53)
        Me.TxtMaxValueScore.Name = "TxtMaxValueScore"
        Me.TxtMaxValueScore.Size = New System.Drawing.Size(174, 20)
        Me.TxtMaxValueScore.TabIndex = 8
        '
        'CreateEditRatingDepotsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 239)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GrpInformacion)
        Me.Name = "CreateEditRatingDepotsForm"
        Me.Text = "CreateEditRatingDepotsForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GrpInformacion.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents GrpInformacion As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblDateTo As Label
    Friend WithEvents DtpDateTo As DateTimePicker
    Friend WithEvents LblDateFrom As Label
    Friend WithEvents DtpDateFrom As DateTimePicker
    Friend WithEvents LblScale As Label
    Friend WithEvents CmbScale As ComboBox
    Friend WithEvents LblMinValueScore As Label
    Friend WithEvents LblMaxValueScore As Label
    Friend WithEvents TxtMinValueScore As TextBox
    Friend WithEvents TxtMaxValueScore As TextBox
End Class
