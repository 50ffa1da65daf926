<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIAIndicatorControl
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GraficoTorta = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GraficoBarras = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblFormula = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.GraficoTorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GraficoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(340, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 200)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 195)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(340, 5)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblFormula)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 180)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 15)
        Me.Panel1.TabIndex = 2
        '
        'GraficoTorta
        '
        Me.GraficoTorta.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GraficoTorta.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.GraficoTorta.BorderlineColor = System.Drawing.Color.Navy
        Me.GraficoTorta.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.GraficoTorta.BorderlineWidth = 2
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.PointGapDepth = 900
        ChartArea1.Area3DStyle.Rotation = 162
        ChartArea1.Area3DStyle.WallWidth = 25
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer))
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea1.Name = "ChartArea1"
        Me.GraficoTorta.ChartAreas.Add(ChartArea1)
        Me.GraficoTorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GraficoTorta.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.Name = "Legend1"
        Me.GraficoTorta.Legends.Add(Legend1)
        Me.GraficoTorta.Location = New System.Drawing.Point(0, 0)
        Me.GraficoTorta.Name = "GraficoTorta"
        Me.GraficoTorta.Size = New System.Drawing.Size(340, 180)
        Me.GraficoTorta.TabIndex = 14
        Me.GraficoTorta.Text = "Chart2"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Title1.ForeColor = System.Drawing.Color.Navy
        Title1.Name = "Title1"
        Me.GraficoTorta.Titles.Add(Title1)
        '
        'GraficoBarras
        '
        Me.GraficoBarras.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GraficoBarras.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.GraficoBarras.BorderlineColor = System.Drawing.Color.Navy
        Me.GraficoBarras.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.GraficoBarras.BorderlineWidth = 2
        ChartArea2.Area3DStyle.Enable3D = True
        ChartArea2.Area3DStyle.Inclination = 62
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer))
        ChartArea2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea2.Name = "ChartArea1"
        Me.GraficoBarras.ChartAreas.Add(ChartArea2)
        Me.GraficoBarras.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GraficoBarras.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Me.GraficoBarras.Legends.Add(Legend2)
        Me.GraficoBarras.Location = New System.Drawing.Point(0, 0)
        Me.GraficoBarras.Name = "GraficoBarras"
        Me.GraficoBarras.Size = New System.Drawing.Size(340, 180)
        Me.GraficoBarras.TabIndex = 15
        Me.GraficoBarras.Text = "Chart1"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Title2.ForeColor = System.Drawing.Color.Navy
        Title2.Name = "Title1"
        Me.GraficoBarras.Titles.Add(Title2)
        '
        'lblFormula
        '
        Me.lblFormula.BackColor = System.Drawing.Color.White
        Me.lblFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFormula.Location = New System.Drawing.Point(0, 0)
        Me.lblFormula.Name = "lblFormula"
        Me.lblFormula.Size = New System.Drawing.Size(340, 15)
        Me.lblFormula.TabIndex = 0
        Me.lblFormula.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndicatorControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GraficoTorta)
        Me.Controls.Add(Me.GraficoBarras)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Splitter1)
        Me.Name = "IndicatorControl"
        Me.Size = New System.Drawing.Size(345, 200)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GraficoTorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GraficoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GraficoTorta As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GraficoBarras As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblFormula As System.Windows.Forms.Label

End Class
