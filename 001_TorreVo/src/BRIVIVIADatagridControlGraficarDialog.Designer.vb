<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIADatagridControlGraficarDialog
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BRIVIVIADatagridControlGraficarDialog))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbTipoGrafico = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbLeyenda = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbValores = New System.Windows.Forms.ToolStripComboBox()
        Me.btnGraficar = New System.Windows.Forms.ToolStripButton()
        Me.btnExportar = New System.Windows.Forms.ToolStripButton()
        Me.btnSalir = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlArea = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GraficoTorta = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GraficoBarras = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlArea.SuspendLayout()
        CType(Me.GraficoTorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GraficoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cmbTipoGrafico, Me.ToolStripLabel3, Me.cmbLeyenda, Me.ToolStripLabel2, Me.cmbValores, Me.btnGraficar, Me.btnExportar, Me.btnSalir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(834, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripLabel1.Text = "Tipo de Grafico:"
        '
        'cmbTipoGrafico
        '
        Me.cmbTipoGrafico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoGrafico.Items.AddRange(New Object() {"Seleccionar...", "BARRAS", "TORTA"})
        Me.cmbTipoGrafico.Name = "cmbTipoGrafico"
        Me.cmbTipoGrafico.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel3.Text = "Leyenda:"
        '
        'cmbLeyenda
        '
        Me.cmbLeyenda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeyenda.Items.AddRange(New Object() {"Seleccionar..."})
        Me.cmbLeyenda.Name = "cmbLeyenda"
        Me.cmbLeyenda.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel2.Text = "Valores:"
        '
        'cmbValores
        '
        Me.cmbValores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValores.Items.AddRange(New Object() {"Seleccionar..."})
        Me.cmbValores.Name = "cmbValores"
        Me.cmbValores.Size = New System.Drawing.Size(121, 25)
        '
        'btnGraficar
        '
        Me.btnGraficar.Image = CType(resources.GetObject("btnGraficar.Image"), System.Drawing.Image)
        Me.btnGraficar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGraficar.Name = "btnGraficar"
        Me.btnGraficar.Size = New System.Drawing.Size(68, 22)
        Me.btnGraficar.Text = "Graficar"
        '
        'btnExportar
        '
        Me.btnExportar.Image = Global.TorreVo.My.Resources.Resources.ExportToFile
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(70, 22)
        Me.btnExportar.Text = "Exportar"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(49, 22)
        Me.btnSalir.Text = "Salir"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.GraficoBarras)
        Me.Panel1.Controls.Add(Me.pnlArea)
        Me.Panel1.Controls.Add(Me.GraficoTorta)
        Me.Panel1.Location = New System.Drawing.Point(24, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(783, 448)
        Me.Panel1.TabIndex = 4
        '
        'pnlArea
        '
        Me.pnlArea.BackColor = System.Drawing.Color.White
        Me.pnlArea.Controls.Add(Me.Label1)
        Me.pnlArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlArea.Name = "pnlArea"
        Me.pnlArea.Size = New System.Drawing.Size(783, 448)
        Me.pnlArea.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(3, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(777, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Area del gráfico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GraficoTorta.Size = New System.Drawing.Size(783, 448)
        Me.GraficoTorta.TabIndex = 5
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
        Me.GraficoBarras.Size = New System.Drawing.Size(783, 448)
        Me.GraficoBarras.TabIndex = 1
        Me.GraficoBarras.Text = "Chart1"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Title2.ForeColor = System.Drawing.Color.Navy
        Title2.Name = "Title1"
        Me.GraficoBarras.Titles.Add(Title2)
        '
        'DatagridControlGraficarDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 512)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "DatagridControlGraficarDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".:: Crear Gráfico: :."
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlArea.ResumeLayout(False)
        CType(Me.GraficoTorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GraficoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbLeyenda As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbValores As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbTipoGrafico As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnGraficar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GraficoTorta As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pnlArea As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GraficoBarras As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
