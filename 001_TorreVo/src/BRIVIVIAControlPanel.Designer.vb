<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIAControlPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BRIVIVIAControlPanel))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlIndicadoresDetalle = New System.Windows.Forms.Panel()
        Me.pnlContenido = New System.Windows.Forms.Panel()
        Me.pnlIndicadores = New System.Windows.Forms.Panel()
        Me.tsIndicadores = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.btnCerrarIndicadores = New System.Windows.Forms.ToolStripButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlUsuariosTareas = New System.Windows.Forms.Panel()
        Me.pnlUsuarios = New System.Windows.Forms.Panel()
        Me.pnlDetalleUsuarios = New System.Windows.Forms.Panel()
        Me.tsUsuarios = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.btnCerrarUsuarios = New System.Windows.Forms.ToolStripButton()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.pnlTareas = New System.Windows.Forms.Panel()
        Me.pnlDetalleTareas = New System.Windows.Forms.Panel()
        Me.tsTareas = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnCerrarTareas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnUsuarios = New System.Windows.Forms.ToolStripButton()
        Me.btnTareas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnIndicadores = New System.Windows.Forms.ToolStripButton()
        Me.IndicadorControlBRIVIVIA4 = New TorreVo.CCLControlPanelIndicador()
        Me.IndicadorControlBRIVIVIA3 = New TorreVo.CCLControlPanelIndicador()
        Me.IndicadorControlBRIVIVIA2 = New TorreVo.CCLControlPanelIndicador()
        Me.IndicadorControlBRIVIVIA1 = New TorreVo.CCLControlPanelIndicador()
        Me.BRIVIVIAIndicadorControl1 = New TorreVo.CCLControlPanelIndicador()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.RightToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlIndicadoresDetalle.SuspendLayout()
        Me.pnlIndicadores.SuspendLayout()
        Me.tsIndicadores.SuspendLayout()
        Me.pnlUsuariosTareas.SuspendLayout()
        Me.pnlUsuarios.SuspendLayout()
        Me.tsUsuarios.SuspendLayout()
        Me.pnlTareas.SuspendLayout()
        Me.tsTareas.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Panel1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(705, 418)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        '
        'ToolStripContainer1.RightToolStripPanel
        '
        Me.ToolStripContainer1.RightToolStripPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.Size = New System.Drawing.Size(729, 443)
        Me.ToolStripContainer1.TabIndex = 12
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip2)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlIndicadoresDetalle)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.pnlUsuariosTareas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(705, 418)
        Me.Panel1.TabIndex = 10
        '
        'pnlIndicadoresDetalle
        '
        Me.pnlIndicadoresDetalle.Controls.Add(Me.pnlContenido)
        Me.pnlIndicadoresDetalle.Controls.Add(Me.pnlIndicadores)
        Me.pnlIndicadoresDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIndicadoresDetalle.Location = New System.Drawing.Point(0, 0)
        Me.pnlIndicadoresDetalle.Name = "pnlIndicadoresDetalle"
        Me.pnlIndicadoresDetalle.Size = New System.Drawing.Size(473, 418)
        Me.pnlIndicadoresDetalle.TabIndex = 5
        '
        'pnlContenido
        '
        Me.pnlContenido.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlContenido.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlContenido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContenido.Location = New System.Drawing.Point(0, 92)
        Me.pnlContenido.Name = "pnlContenido"
        Me.pnlContenido.Size = New System.Drawing.Size(473, 326)
        Me.pnlContenido.TabIndex = 10
        '
        'pnlIndicadores
        '
        Me.pnlIndicadores.BackColor = System.Drawing.Color.White
        Me.pnlIndicadores.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlIndicadores.Controls.Add(Me.IndicadorControlBRIVIVIA4)
        Me.pnlIndicadores.Controls.Add(Me.IndicadorControlBRIVIVIA3)
        Me.pnlIndicadores.Controls.Add(Me.IndicadorControlBRIVIVIA2)
        Me.pnlIndicadores.Controls.Add(Me.IndicadorControlBRIVIVIA1)
        Me.pnlIndicadores.Controls.Add(Me.BRIVIVIAIndicadorControl1)
        Me.pnlIndicadores.Controls.Add(Me.tsIndicadores)
        Me.pnlIndicadores.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIndicadores.Location = New System.Drawing.Point(0, 0)
        Me.pnlIndicadores.Name = "pnlIndicadores"
        Me.pnlIndicadores.Size = New System.Drawing.Size(473, 92)
        Me.pnlIndicadores.TabIndex = 8
        '
        'tsIndicadores
        '
        Me.tsIndicadores.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsIndicadores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.btnCerrarIndicadores})
        Me.tsIndicadores.Location = New System.Drawing.Point(0, 0)
        Me.tsIndicadores.Name = "tsIndicadores"
        Me.tsIndicadores.Size = New System.Drawing.Size(469, 25)
        Me.tsIndicadores.TabIndex = 1
        Me.tsIndicadores.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(68, 22)
        Me.ToolStripLabel3.Text = "Indicadores"
        '
        'btnCerrarIndicadores
        '
        Me.btnCerrarIndicadores.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCerrarIndicadores.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrarIndicadores.Image = My.Resources.Resources.BuilderDialog_movedown1
        Me.btnCerrarIndicadores.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarIndicadores.Name = "btnCerrarIndicadores"
        Me.btnCerrarIndicadores.Size = New System.Drawing.Size(23, 22)
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(473, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(6, 418)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'pnlUsuariosTareas
        '
        Me.pnlUsuariosTareas.Controls.Add(Me.pnlUsuarios)
        Me.pnlUsuariosTareas.Controls.Add(Me.Splitter3)
        Me.pnlUsuariosTareas.Controls.Add(Me.pnlTareas)
        Me.pnlUsuariosTareas.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlUsuariosTareas.Location = New System.Drawing.Point(479, 0)
        Me.pnlUsuariosTareas.Name = "pnlUsuariosTareas"
        Me.pnlUsuariosTareas.Size = New System.Drawing.Size(226, 418)
        Me.pnlUsuariosTareas.TabIndex = 0
        '
        'pnlUsuarios
        '
        Me.pnlUsuarios.BackColor = System.Drawing.Color.White
        Me.pnlUsuarios.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUsuarios.Controls.Add(Me.pnlDetalleUsuarios)
        Me.pnlUsuarios.Controls.Add(Me.tsUsuarios)
        Me.pnlUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUsuarios.Location = New System.Drawing.Point(0, 0)
        Me.pnlUsuarios.Name = "pnlUsuarios"
        Me.pnlUsuarios.Size = New System.Drawing.Size(226, 222)
        Me.pnlUsuarios.TabIndex = 2
        '
        'pnlDetalleUsuarios
        '
        Me.pnlDetalleUsuarios.AutoScroll = True
        Me.pnlDetalleUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalleUsuarios.Location = New System.Drawing.Point(0, 25)
        Me.pnlDetalleUsuarios.Name = "pnlDetalleUsuarios"
        Me.pnlDetalleUsuarios.Size = New System.Drawing.Size(222, 193)
        Me.pnlDetalleUsuarios.TabIndex = 2
        '
        'tsUsuarios
        '
        Me.tsUsuarios.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsUsuarios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.btnCerrarUsuarios})
        Me.tsUsuarios.Location = New System.Drawing.Point(0, 0)
        Me.tsUsuarios.Name = "tsUsuarios"
        Me.tsUsuarios.Size = New System.Drawing.Size(222, 25)
        Me.tsUsuarios.TabIndex = 1
        Me.tsUsuarios.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripLabel1.Text = "Usuarios"
        '
        'btnCerrarUsuarios
        '
        Me.btnCerrarUsuarios.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCerrarUsuarios.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnCerrarUsuarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarUsuarios.Name = "btnCerrarUsuarios"
        Me.btnCerrarUsuarios.Size = New System.Drawing.Size(27, 22)
        Me.btnCerrarUsuarios.Text = ">>"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 222)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(226, 6)
        Me.Splitter3.TabIndex = 1
        Me.Splitter3.TabStop = False
        '
        'pnlTareas
        '
        Me.pnlTareas.BackColor = System.Drawing.Color.White
        Me.pnlTareas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTareas.Controls.Add(Me.pnlDetalleTareas)
        Me.pnlTareas.Controls.Add(Me.tsTareas)
        Me.pnlTareas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTareas.Location = New System.Drawing.Point(0, 228)
        Me.pnlTareas.Name = "pnlTareas"
        Me.pnlTareas.Size = New System.Drawing.Size(226, 190)
        Me.pnlTareas.TabIndex = 0
        '
        'pnlDetalleTareas
        '
        Me.pnlDetalleTareas.AutoScroll = True
        Me.pnlDetalleTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalleTareas.Location = New System.Drawing.Point(0, 25)
        Me.pnlDetalleTareas.Name = "pnlDetalleTareas"
        Me.pnlDetalleTareas.Size = New System.Drawing.Size(222, 161)
        Me.pnlDetalleTareas.TabIndex = 3
        '
        'tsTareas
        '
        Me.tsTareas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTareas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.btnCerrarTareas})
        Me.tsTareas.Location = New System.Drawing.Point(0, 0)
        Me.tsTareas.Name = "tsTareas"
        Me.tsTareas.Size = New System.Drawing.Size(222, 25)
        Me.tsTareas.TabIndex = 2
        Me.tsTareas.Text = "ToolStrip4"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripLabel2.Text = "Tareas"
        '
        'btnCerrarTareas
        '
        Me.btnCerrarTareas.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCerrarTareas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnCerrarTareas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarTareas.Name = "btnCerrarTareas"
        Me.btnCerrarTareas.Size = New System.Drawing.Size(27, 22)
        Me.btnCerrarTareas.Text = ">>"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnUsuarios, Me.btnTareas})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(24, 109)
        Me.ToolStrip1.TabIndex = 0
        '
        'btnUsuarios
        '
        Me.btnUsuarios.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnUsuarios.Image = CType(resources.GetObject("btnUsuarios.Image"), System.Drawing.Image)
        Me.btnUsuarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUsuarios.Name = "btnUsuarios"
        Me.btnUsuarios.Size = New System.Drawing.Size(22, 56)
        Me.btnUsuarios.Text = "Usuarios"
        Me.btnUsuarios.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnTareas
        '
        Me.btnTareas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnTareas.Image = CType(resources.GetObject("btnTareas.Image"), System.Drawing.Image)
        Me.btnTareas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTareas.Name = "btnTareas"
        Me.btnTareas.Size = New System.Drawing.Size(22, 45)
        Me.btnTareas.Text = "Tareas"
        Me.btnTareas.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnIndicadores})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(75, 25)
        Me.ToolStrip2.TabIndex = 0
        '
        'btnIndicadores
        '
        Me.btnIndicadores.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnIndicadores.Image = CType(resources.GetObject("btnIndicadores.Image"), System.Drawing.Image)
        Me.btnIndicadores.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIndicadores.Name = "btnIndicadores"
        Me.btnIndicadores.Size = New System.Drawing.Size(72, 22)
        Me.btnIndicadores.Text = "Indicadores"
        '
        'IndicadorControlBRIVIVIA4
        '
        Me.IndicadorControlBRIVIVIA4.BackColor = System.Drawing.Color.White
        Me.IndicadorControlBRIVIVIA4.Dock = System.Windows.Forms.DockStyle.Left
        Me.IndicadorControlBRIVIVIA4.Location = New System.Drawing.Point(567, 25)
        Me.IndicadorControlBRIVIVIA4.Name = "IndicadorControlBRIVIVIA4"
        Me.IndicadorControlBRIVIVIA4.CCLDescripcion = "Pedidos externos "
        Me.IndicadorControlBRIVIVIA4.CCLImagen = CType(resources.GetObject("IndicadorControlBRIVIVIA4.CCLImagen"), System.Drawing.Bitmap)
        Me.IndicadorControlBRIVIVIA4.BRIVIVIATextoIndicador = "90"
        Me.IndicadorControlBRIVIVIA4.Size = New System.Drawing.Size(143, 63)
        Me.IndicadorControlBRIVIVIA4.TabIndex = 6
        '
        'IndicadorControlBRIVIVIA3
        '
        Me.IndicadorControlBRIVIVIA3.BackColor = System.Drawing.Color.White
        Me.IndicadorControlBRIVIVIA3.Dock = System.Windows.Forms.DockStyle.Left
        Me.IndicadorControlBRIVIVIA3.Location = New System.Drawing.Point(424, 25)
        Me.IndicadorControlBRIVIVIA3.Name = "IndicadorControlBRIVIVIA3"
        Me.IndicadorControlBRIVIVIA3.CCLDescripcion = "Pedidos externos "
        Me.IndicadorControlBRIVIVIA3.CCLImagen = CType(resources.GetObject("IndicadorControlBRIVIVIA3.CCLImagen"), System.Drawing.Bitmap)
        Me.IndicadorControlBRIVIVIA3.BRIVIVIATextoIndicador = "90"
        Me.IndicadorControlBRIVIVIA3.Size = New System.Drawing.Size(143, 63)
        Me.IndicadorControlBRIVIVIA3.TabIndex = 5
        '
        'IndicadorControlBRIVIVIA2
        '
        Me.IndicadorControlBRIVIVIA2.BackColor = System.Drawing.Color.White
        Me.IndicadorControlBRIVIVIA2.Dock = System.Windows.Forms.DockStyle.Left
        Me.IndicadorControlBRIVIVIA2.Location = New System.Drawing.Point(281, 25)
        Me.IndicadorControlBRIVIVIA2.Name = "IndicadorControlBRIVIVIA2"
        Me.IndicadorControlBRIVIVIA2.CCLDescripcion = "Pedidos externos "
        Me.IndicadorControlBRIVIVIA2.CCLImagen = CType(resources.GetObject("IndicadorControlBRIVIVIA2.CCLImagen"), System.Drawing.Bitmap)
        Me.IndicadorControlBRIVIVIA2.BRIVIVIATextoIndicador = "90"
        Me.IndicadorControlBRIVIVIA2.Size = New System.Drawing.Size(143, 63)
        Me.IndicadorControlBRIVIVIA2.TabIndex = 4
        '
        'IndicadorControlBRIVIVIA1
        '
        Me.IndicadorControlBRIVIVIA1.BackColor = System.Drawing.Color.White
        Me.IndicadorControlBRIVIVIA1.Dock = System.Windows.Forms.DockStyle.Left
        Me.IndicadorControlBRIVIVIA1.Location = New System.Drawing.Point(138, 25)
        Me.IndicadorControlBRIVIVIA1.Name = "IndicadorControlBRIVIVIA1"
        Me.IndicadorControlBRIVIVIA1.CCLDescripcion = "Pedidos externos "
        Me.IndicadorControlBRIVIVIA1.CCLImagen = CType(resources.GetObject("IndicadorControlBRIVIVIA1.CCLImagen"), System.Drawing.Bitmap)
        Me.IndicadorControlBRIVIVIA1.BRIVIVIATextoIndicador = "90"
        Me.IndicadorControlBRIVIVIA1.Size = New System.Drawing.Size(143, 63)
        Me.IndicadorControlBRIVIVIA1.TabIndex = 3
        '
        'BRIVIVIAIndicadorControl1
        '
        Me.BRIVIVIAIndicadorControl1.BackColor = System.Drawing.Color.White
        Me.BRIVIVIAIndicadorControl1.BackgroundImage = CType(resources.GetObject("BRIVIVIAIndicadorControl1.BackgroundImage"), System.Drawing.Image)
        Me.BRIVIVIAIndicadorControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BRIVIVIAIndicadorControl1.Location = New System.Drawing.Point(0, 25)
        Me.BRIVIVIAIndicadorControl1.Name = "BRIVIVIAIndicadorControl1"
        Me.BRIVIVIAIndicadorControl1.CCLDescripcion = "Pedidos externos "
        Me.BRIVIVIAIndicadorControl1.CCLImagen = CType(resources.GetObject("BRIVIVIAIndicadorControl1.CCLImagen"), System.Drawing.Bitmap)
        Me.BRIVIVIAIndicadorControl1.BRIVIVIATextoIndicador = "90"
        Me.BRIVIVIAIndicadorControl1.Size = New System.Drawing.Size(138, 63)
        Me.BRIVIVIAIndicadorControl1.TabIndex = 2
        '
        'BRIVIVIAControlPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Name = "ControlPanelBRIVIVIA"
        Me.Size = New System.Drawing.Size(729, 443)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.RightToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.RightToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlIndicadoresDetalle.ResumeLayout(False)
        Me.pnlIndicadores.ResumeLayout(False)
        Me.pnlIndicadores.PerformLayout()
        Me.tsIndicadores.ResumeLayout(False)
        Me.tsIndicadores.PerformLayout()
        Me.pnlUsuariosTareas.ResumeLayout(False)
        Me.pnlUsuarios.ResumeLayout(False)
        Me.pnlUsuarios.PerformLayout()
        Me.tsUsuarios.ResumeLayout(False)
        Me.tsUsuarios.PerformLayout()
        Me.pnlTareas.ResumeLayout(False)
        Me.pnlTareas.PerformLayout()
        Me.tsTareas.ResumeLayout(False)
        Me.tsTareas.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlIndicadoresDetalle As System.Windows.Forms.Panel
    Friend WithEvents pnlContenido As System.Windows.Forms.Panel
    Friend WithEvents pnlIndicadores As System.Windows.Forms.Panel
    Friend WithEvents IndicadorControlBRIVIVIA4 As TorreVo.CCLControlPanelIndicador
    Friend WithEvents IndicadorControlBRIVIVIA3 As TorreVo.CCLControlPanelIndicador
    Friend WithEvents IndicadorControlBRIVIVIA2 As TorreVo.CCLControlPanelIndicador
    Friend WithEvents IndicadorControlBRIVIVIA1 As TorreVo.CCLControlPanelIndicador
    Friend WithEvents BRIVIVIAIndicadorControl1 As TorreVo.CCLControlPanelIndicador
    Friend WithEvents tsIndicadores As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnCerrarIndicadores As System.Windows.Forms.ToolStripButton
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlUsuariosTareas As System.Windows.Forms.Panel
    Friend WithEvents pnlUsuarios As System.Windows.Forms.Panel
    Friend WithEvents pnlDetalleUsuarios As System.Windows.Forms.Panel
    Friend WithEvents tsUsuarios As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnCerrarUsuarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents pnlTareas As System.Windows.Forms.Panel
    Friend WithEvents pnlDetalleTareas As System.Windows.Forms.Panel
    Friend WithEvents tsTareas As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnCerrarTareas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnUsuarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTareas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnIndicadores As System.Windows.Forms.ToolStripButton

End Class
