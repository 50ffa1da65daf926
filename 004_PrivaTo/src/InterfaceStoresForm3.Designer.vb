<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceStoresForm3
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
        Me.GrpInfoProcess = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTRight = New System.Windows.Forms.Label()
        Me.LblNoRegCorrectos = New System.Windows.Forms.Label()
        Me.LblTErrors = New System.Windows.Forms.Label()
        Me.LblNoRegWErrors = New System.Windows.Forms.Label()
        Me.LblTOmits = New System.Windows.Forms.Label()
        Me.LblNoRegOmitidos = New System.Windows.Forms.Label()
        Me.LblTProcess = New System.Windows.Forms.Label()
        Me.LblNoRegProcesados = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNoRegSeleccionados = New System.Windows.Forms.Label()
        Me.LblTSelect = New System.Windows.Forms.Label()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.PanelErrors = New System.Windows.Forms.Panel()
        Me.TxtLog = New System.Windows.Forms.TextBox()
        Me.LblLogs = New System.Windows.Forms.Label()
        Me.PanelProcess = New System.Windows.Forms.Panel()
        Me.BtnCancelProcess = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblProgress = New System.Windows.Forms.Label()
        Me.GrpInfoProcess.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        Me.PanelErrors.SuspendLayout()
        Me.PanelProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpInfoProcess
        '
        Me.GrpInfoProcess.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpInfoProcess.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpInfoProcess.Controls.Add(Me.PanelDetail)
        Me.GrpInfoProcess.Location = New System.Drawing.Point(12, 16)
        Me.GrpInfoProcess.Name = "GrpInfoProcess"
        Me.GrpInfoProcess.Size = New System.Drawing.Size(840, 371)
        Me.GrpInfoProcess.TabIndex = 12
        Me.GrpInfoProcess.TabStop = False
        Me.GrpInfoProcess.Text = "Process Info"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 207.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTRight, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNoRegCorrectos, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTErrors, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNoRegWErrors, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTOmits, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNoRegOmitidos, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTProcess, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNoRegProcesados, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(246, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(328, 120)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'LblTRight
        '
        Me.LblTRight.AutoSize = True
        Me.LblTRight.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTRight.Location = New System.Drawing.Point(4, 1)
        Me.LblTRight.Name = "LblTRight"
        Me.LblTRight.Size = New System.Drawing.Size(78, 28)
        Me.LblTRight.TabIndex = 5
        Me.LblTRight.Text = "Right Records:"
        Me.LblTRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNoRegCorrectos
        '
        Me.LblNoRegCorrectos.AutoSize = True
        Me.LblNoRegCorrectos.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNoRegCorrectos.Location = New System.Drawing.Point(312, 1)
        Me.LblNoRegCorrectos.Name = "LblNoRegCorrectos"
        Me.LblNoRegCorrectos.Size = New System.Drawing.Size(13, 28)
        Me.LblNoRegCorrectos.TabIndex = 8
        Me.LblNoRegCorrectos.Text = "0"
        Me.LblNoRegCorrectos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTErrors
        '
        Me.LblTErrors.AutoSize = True
        Me.LblTErrors.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTErrors.Location = New System.Drawing.Point(4, 30)
        Me.LblTErrors.Name = "LblTErrors"
        Me.LblTErrors.Size = New System.Drawing.Size(75, 28)
        Me.LblTErrors.TabIndex = 6
        Me.LblTErrors.Text = "Error Records:"
        Me.LblTErrors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNoRegWErrors
        '
        Me.LblNoRegWErrors.AutoSize = True
        Me.LblNoRegWErrors.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNoRegWErrors.Location = New System.Drawing.Point(312, 30)
        Me.LblNoRegWErrors.Name = "LblNoRegWErrors"
        Me.LblNoRegWErrors.Size = New System.Drawing.Size(13, 28)
        Me.LblNoRegWErrors.TabIndex = 9
        Me.LblNoRegWErrors.Text = "0"
        Me.LblNoRegWErrors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTOmits
        '
        Me.LblTOmits.AutoSize = True
        Me.LblTOmits.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTOmits.Location = New System.Drawing.Point(4, 59)
        Me.LblTOmits.Name = "LblTOmits"
        Me.LblTOmits.Size = New System.Drawing.Size(89, 28)
        Me.LblTOmits.TabIndex = 10
        Me.LblTOmits.Text = "Omitted Records:"
        Me.LblTOmits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNoRegOmitidos
        '
        Me.LblNoRegOmitidos.AutoSize = True
        Me.LblNoRegOmitidos.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNoRegOmitidos.Location = New System.Drawing.Point(312, 59)
        Me.LblNoRegOmitidos.Name = "LblNoRegOmitidos"
        Me.LblNoRegOmitidos.Size = New System.Drawing.Size(13, 28)
        Me.LblNoRegOmitidos.TabIndex = 11
        Me.LblNoRegOmitidos.Text = "0"
        Me.LblNoRegOmitidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTProcess
        '
        Me.LblTProcess.AutoSize = True
        Me.LblTProcess.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTProcess.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblTProcess.Location = New System.Drawing.Point(4, 88)
        Me.LblTProcess.Name = "LblTProcess"
        Me.LblTProcess.Size = New System.Drawing.Size(107, 31)
        Me.LblTProcess.TabIndex = 4
        Me.LblTProcess.Text = "Process Records:"
        Me.LblTProcess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNoRegProcesados
        '
        Me.LblNoRegProcesados.AutoSize = True
        Me.LblNoRegProcesados.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNoRegProcesados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoRegProcesados.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblNoRegProcesados.Location = New System.Drawing.Point(311, 88)
        Me.LblNoRegProcesados.Name = "LblNoRegProcesados"
        Me.LblNoRegProcesados.Size = New System.Drawing.Size(14, 31)
        Me.LblNoRegProcesados.TabIndex = 7
        Me.LblNoRegProcesados.Text = "0"
        Me.LblNoRegProcesados.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 156.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblNoRegSeleccionados, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTSelect, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(13, 20)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(317, 30)
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'LblNoRegSeleccionados
        '
        Me.LblNoRegSeleccionados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoRegSeleccionados.AutoSize = True
        Me.LblNoRegSeleccionados.BackColor = System.Drawing.Color.White
        Me.LblNoRegSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoRegSeleccionados.ForeColor = System.Drawing.Color.IndianRed
        Me.LblNoRegSeleccionados.Location = New System.Drawing.Point(162, 3)
        Me.LblNoRegSeleccionados.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblNoRegSeleccionados.Name = "LblNoRegSeleccionados"
        Me.LblNoRegSeleccionados.Padding = New System.Windows.Forms.Padding(5)
        Me.LblNoRegSeleccionados.Size = New System.Drawing.Size(67, 23)
        Me.LblNoRegSeleccionados.TabIndex = 3
        Me.LblNoRegSeleccionados.Text = "0"
        Me.LblNoRegSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTSelect
        '
        Me.LblTSelect.AutoSize = True
        Me.LblTSelect.BackColor = System.Drawing.Color.Transparent
        Me.LblTSelect.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSelect.ForeColor = System.Drawing.Color.IndianRed
        Me.LblTSelect.Location = New System.Drawing.Point(4, 1)
        Me.LblTSelect.Name = "LblTSelect"
        Me.LblTSelect.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.LblTSelect.Size = New System.Drawing.Size(98, 37)
        Me.LblTSelect.TabIndex = 2
        Me.LblTSelect.Text = "Select Records:"
        Me.LblTSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.PanelErrors)
        Me.PanelDetail.Controls.Add(Me.PanelProcess)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDetail.Location = New System.Drawing.Point(3, 147)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(834, 221)
        Me.PanelDetail.TabIndex = 13
        '
        'PanelErrors
        '
        Me.PanelErrors.Controls.Add(Me.TxtLog)
        Me.PanelErrors.Controls.Add(Me.LblLogs)
        Me.PanelErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelErrors.Location = New System.Drawing.Point(0, 64)
        Me.PanelErrors.Name = "PanelErrors"
        Me.PanelErrors.Size = New System.Drawing.Size(834, 157)
        Me.PanelErrors.TabIndex = 13
        Me.PanelErrors.Visible = False
        '
        'TxtLog
        '
        Me.TxtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLog.Location = New System.Drawing.Point(0, 23)
        Me.TxtLog.Multiline = True
        Me.TxtLog.Name = "TxtLog"
        Me.TxtLog.ReadOnly = True
        Me.TxtLog.Size = New System.Drawing.Size(834, 134)
        Me.TxtLog.TabIndex = 17
        '
        'LblLogs
        '
        Me.LblLogs.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLogs.Location = New System.Drawing.Point(0, 0)
        Me.LblLogs.Name = "LblLogs"
        Me.LblLogs.Size = New System.Drawing.Size(834, 23)
        Me.LblLogs.TabIndex = 16
        Me.LblLogs.Text = "Log de errores"
        Me.LblLogs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanelProcess
        '
        Me.PanelProcess.Controls.Add(Me.BtnCancelProcess)
        Me.PanelProcess.Controls.Add(Me.ProgressBar1)
        Me.PanelProcess.Controls.Add(Me.LblProgress)
        Me.PanelProcess.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelProcess.Location = New System.Drawing.Point(0, 0)
        Me.PanelProcess.Name = "PanelProcess"
        Me.PanelProcess.Size = New System.Drawing.Size(834, 64)
        Me.PanelProcess.TabIndex = 12
        '
        'BtnCancelProcess
        '
        Me.BtnCancelProcess.Location = New System.Drawing.Point(741, 29)
        Me.BtnCancelProcess.Name = "BtnCancelProcess"
        Me.BtnCancelProcess.Size = New System.Drawing.Size(75, 32)
        Me.BtnCancelProcess.TabIndex = 4
        Me.BtnCancelProcess.Text = "CANCEL"
        Me.BtnCancelProcess.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(17, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(799, 18)
        Me.ProgressBar1.TabIndex = 0
        '
        'LblProgress
        '
        Me.LblProgress.AutoSize = True
        Me.LblProgress.Location = New System.Drawing.Point(14, 24)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(36, 13)
        Me.LblProgress.TabIndex = 1
        Me.LblProgress.Text = "0 Of 0"
        '
        'InterfaceStoresForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 402)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpInfoProcess)
        Me.Name = "InterfaceStoresForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "InterfaceStoresForm3"
        Me.GrpInfoProcess.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelErrors.ResumeLayout(False)
        Me.PanelErrors.PerformLayout()
        Me.PanelProcess.ResumeLayout(False)
        Me.PanelProcess.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpInfoProcess As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTRight As System.Windows.Forms.Label
    Friend WithEvents LblNoRegCorrectos As System.Windows.Forms.Label
    Friend WithEvents LblTErrors As System.Windows.Forms.Label
    Friend WithEvents LblNoRegWErrors As System.Windows.Forms.Label
    Friend WithEvents LblTOmits As System.Windows.Forms.Label
    Friend WithEvents LblNoRegOmitidos As System.Windows.Forms.Label
    Friend WithEvents LblTProcess As System.Windows.Forms.Label
    Friend WithEvents LblNoRegProcesados As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblNoRegSeleccionados As System.Windows.Forms.Label
    Friend WithEvents LblTSelect As System.Windows.Forms.Label
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents PanelErrors As Panel
    Friend WithEvents TxtLog As TextBox
    Friend WithEvents LblLogs As Label
    Friend WithEvents PanelProcess As Panel
    Friend WithEvents BtnCancelProcess As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblProgress As Label
End Class
