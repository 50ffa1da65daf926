<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceItemsLocationForm4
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
        Me.LblWrongRegister = New System.Windows.Forms.Label()
        Me.LblRightRegister = New System.Windows.Forms.Label()
        Me.LblProccessedRegister = New System.Windows.Forms.Label()
        Me.LblSelectedRegister = New System.Windows.Forms.Label()
        Me.GpvEventLog = New System.Windows.Forms.GroupBox()
        Me.LblWrong = New System.Windows.Forms.Label()
        Me.LblRight = New System.Windows.Forms.Label()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.LblSelected = New System.Windows.Forms.Label()
        Me.TxtEventLog = New System.Windows.Forms.TextBox()
        Me.LoadingCircle1 = New MRG.Controls.UI.LoadingCircle()
        Me.GpvEventLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblWrongRegister
        '
        Me.LblWrongRegister.AutoSize = True
        Me.LblWrongRegister.Location = New System.Drawing.Point(406, 308)
        Me.LblWrongRegister.Name = "LblWrongRegister"
        Me.LblWrongRegister.Size = New System.Drawing.Size(110, 13)
        Me.LblWrongRegister.TabIndex = 3
        Me.LblWrongRegister.Text = "Registros con errores:"
        Me.LblWrongRegister.Visible = False
        '
        'LblRightRegister
        '
        Me.LblRightRegister.AutoSize = True
        Me.LblRightRegister.Location = New System.Drawing.Point(415, 284)
        Me.LblRightRegister.Name = "LblRightRegister"
        Me.LblRightRegister.Size = New System.Drawing.Size(101, 13)
        Me.LblRightRegister.TabIndex = 2
        Me.LblRightRegister.Text = "Registros correctos:"
        Me.LblRightRegister.Visible = False
        '
        'LblProccessedRegister
        '
        Me.LblProccessedRegister.AutoSize = True
        Me.LblProccessedRegister.Location = New System.Drawing.Point(41, 308)
        Me.LblProccessedRegister.Name = "LblProccessedRegister"
        Me.LblProccessedRegister.Size = New System.Drawing.Size(112, 13)
        Me.LblProccessedRegister.TabIndex = 1
        Me.LblProccessedRegister.Text = "Registros procesados:"
        Me.LblProccessedRegister.Visible = False
        '
        'LblSelectedRegister
        '
        Me.LblSelectedRegister.AutoSize = True
        Me.LblSelectedRegister.Location = New System.Drawing.Point(27, 284)
        Me.LblSelectedRegister.Name = "LblSelectedRegister"
        Me.LblSelectedRegister.Size = New System.Drawing.Size(125, 13)
        Me.LblSelectedRegister.TabIndex = 0
        Me.LblSelectedRegister.Text = "Registros seleccionados:"
        '
        'GpvEventLog
        '
        Me.GpvEventLog.Controls.Add(Me.LblWrong)
        Me.GpvEventLog.Controls.Add(Me.LblRight)
        Me.GpvEventLog.Controls.Add(Me.LblProcess)
        Me.GpvEventLog.Controls.Add(Me.LblSelected)
        Me.GpvEventLog.Controls.Add(Me.LblWrongRegister)
        Me.GpvEventLog.Controls.Add(Me.TxtEventLog)
        Me.GpvEventLog.Controls.Add(Me.LblRightRegister)
        Me.GpvEventLog.Controls.Add(Me.LblSelectedRegister)
        Me.GpvEventLog.Controls.Add(Me.LblProccessedRegister)
        Me.GpvEventLog.Location = New System.Drawing.Point(12, 12)
        Me.GpvEventLog.Name = "GpvEventLog"
        Me.GpvEventLog.Size = New System.Drawing.Size(830, 341)
        Me.GpvEventLog.TabIndex = 1
        Me.GpvEventLog.TabStop = False
        Me.GpvEventLog.Text = "GroupBox1"
        '
        'LblWrong
        '
        Me.LblWrong.AutoSize = True
        Me.LblWrong.Location = New System.Drawing.Point(512, 308)
        Me.LblWrong.Name = "LblWrong"
        Me.LblWrong.Size = New System.Drawing.Size(39, 13)
        Me.LblWrong.TabIndex = 7
        Me.LblWrong.Text = "Label4"
        Me.LblWrong.Visible = False
        '
        'LblRight
        '
        Me.LblRight.AutoSize = True
        Me.LblRight.Location = New System.Drawing.Point(512, 284)
        Me.LblRight.Name = "LblRight"
        Me.LblRight.Size = New System.Drawing.Size(39, 13)
        Me.LblRight.TabIndex = 6
        Me.LblRight.Text = "Label3"
        Me.LblRight.Visible = False
        '
        'LblProcess
        '
        Me.LblProcess.AutoSize = True
        Me.LblProcess.Location = New System.Drawing.Point(150, 308)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(39, 13)
        Me.LblProcess.TabIndex = 5
        Me.LblProcess.Text = "Label2"
        Me.LblProcess.Visible = False
        '
        'LblSelected
        '
        Me.LblSelected.AutoSize = True
        Me.LblSelected.Location = New System.Drawing.Point(150, 284)
        Me.LblSelected.Name = "LblSelected"
        Me.LblSelected.Size = New System.Drawing.Size(39, 13)
        Me.LblSelected.TabIndex = 4
        Me.LblSelected.Text = "Label1"
        '
        'TxtEventLog
        '
        Me.TxtEventLog.Location = New System.Drawing.Point(19, 28)
        Me.TxtEventLog.Multiline = True
        Me.TxtEventLog.Name = "TxtEventLog"
        Me.TxtEventLog.ReadOnly = True
        Me.TxtEventLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtEventLog.Size = New System.Drawing.Size(791, 242)
        Me.TxtEventLog.TabIndex = 0
        '
        'LoadingCircle1
        '
        Me.LoadingCircle1.Active = False
        Me.LoadingCircle1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadingCircle1.BackColor = System.Drawing.Color.Transparent
        Me.LoadingCircle1.Color = System.Drawing.Color.DarkGray
        Me.LoadingCircle1.InnerCircleRadius = 8
        Me.LoadingCircle1.Location = New System.Drawing.Point(392, 132)
        Me.LoadingCircle1.Name = "LoadingCircle1"
        Me.LoadingCircle1.NumberSpoke = 24
        Me.LoadingCircle1.OuterCircleRadius = 9
        Me.LoadingCircle1.RotationSpeed = 10
        Me.LoadingCircle1.Size = New System.Drawing.Size(80, 32)
        Me.LoadingCircle1.SpokeThickness = 4
        Me.LoadingCircle1.StylePreset = MRG.Controls.UI.LoadingCircle.StylePresets.IE7
        Me.LoadingCircle1.TabIndex = 4
        Me.LoadingCircle1.Text = "LoadingCircle1"
        Me.LoadingCircle1.Visible = False
        '
        'InterfaceItemsLocationForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 371)
        Me.Controls.Add(Me.LoadingCircle1)
        Me.Controls.Add(Me.GpvEventLog)
        Me.Name = "InterfaceItemsLocationForm4"
        Me.Text = "o"
        Me.GpvEventLog.ResumeLayout(False)
        Me.GpvEventLog.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblWrongRegister As Label
    Friend WithEvents LblRightRegister As Label
    Friend WithEvents LblProccessedRegister As Label
    Friend WithEvents LblSelectedRegister As Label
    Friend WithEvents GpvEventLog As GroupBox
    Friend WithEvents TxtEventLog As TextBox
    Friend WithEvents LoadingCircle1 As MRG.Controls.UI.LoadingCircle
    Friend WithEvents LblWrong As Label
    Friend WithEvents LblRight As Label
    Friend WithEvents LblProcess As Label
    Friend WithEvents LblSelected As Label
End Class
