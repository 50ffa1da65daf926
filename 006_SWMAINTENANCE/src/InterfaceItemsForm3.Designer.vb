<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceItemsForm3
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
        Me.GrpInfoProcess = New System.Windows.Forms.GroupBox()
        Me.LoadingCircle1 = New MRG.Controls.UI.LoadingCircle()
        Me.BtnViewBadFile = New System.Windows.Forms.Button()
        Me.TxtLog = New System.Windows.Forms.TextBox()
        Me.GrpInfoProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpInfoProcess
        '
        Me.GrpInfoProcess.Controls.Add(Me.LoadingCircle1)
        Me.GrpInfoProcess.Controls.Add(Me.BtnViewBadFile)
        Me.GrpInfoProcess.Controls.Add(Me.TxtLog)
        Me.GrpInfoProcess.Location = New System.Drawing.Point(12, 10)
        Me.GrpInfoProcess.Name = "GrpInfoProcess"
        Me.GrpInfoProcess.Size = New System.Drawing.Size(840, 380)
        Me.GrpInfoProcess.TabIndex = 10
        Me.GrpInfoProcess.TabStop = False
        Me.GrpInfoProcess.Text = "Process Info"
        '
        'LoadingCircle1
        '
        Me.LoadingCircle1.Active = False
        Me.LoadingCircle1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LoadingCircle1.BackColor = System.Drawing.Color.Transparent
        Me.LoadingCircle1.Color = System.Drawing.Color.DarkGray
        Me.LoadingCircle1.InnerCircleRadius = 8
        Me.LoadingCircle1.Location = New System.Drawing.Point(383, 158)
        Me.LoadingCircle1.Name = "LoadingCircle1"
        Me.LoadingCircle1.NumberSpoke = 24
        Me.LoadingCircle1.OuterCircleRadius = 9
        Me.LoadingCircle1.RotationSpeed = 10
        Me.LoadingCircle1.Size = New System.Drawing.Size(75, 65)
        Me.LoadingCircle1.SpokeThickness = 4
        Me.LoadingCircle1.StylePreset = MRG.Controls.UI.LoadingCircle.StylePresets.IE7
        Me.LoadingCircle1.TabIndex = 4
        Me.LoadingCircle1.Text = "LoadingCircle1"
        Me.LoadingCircle1.Visible = False
        '
        'BtnViewBadFile
        '
        Me.BtnViewBadFile.Location = New System.Drawing.Point(31, 346)
        Me.BtnViewBadFile.Name = "BtnViewBadFile"
        Me.BtnViewBadFile.Size = New System.Drawing.Size(138, 23)
        Me.BtnViewBadFile.TabIndex = 1
        Me.BtnViewBadFile.Text = "Button1"
        Me.BtnViewBadFile.UseVisualStyleBackColor = True
        '
        'TxtLog
        '
        Me.TxtLog.Location = New System.Drawing.Point(3, 16)
        Me.TxtLog.Multiline = True
        Me.TxtLog.Name = "TxtLog"
        Me.TxtLog.ReadOnly = True
        Me.TxtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtLog.Size = New System.Drawing.Size(831, 324)
        Me.TxtLog.TabIndex = 0
        '
        'InterfaceItemsForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 402)
        Me.Controls.Add(Me.GrpInfoProcess)
        Me.Name = "InterfaceItemsForm3"
        Me.Text = "InterfaceReposicionesForm3"
        Me.GrpInfoProcess.ResumeLayout(False)
        Me.GrpInfoProcess.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpInfoProcess As System.Windows.Forms.GroupBox
    Friend WithEvents TxtLog As System.Windows.Forms.TextBox
    Friend WithEvents BtnViewBadFile As System.Windows.Forms.Button
    Friend WithEvents LoadingCircle1 As MRG.Controls.UI.LoadingCircle
End Class
