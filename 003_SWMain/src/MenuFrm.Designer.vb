<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuFrm
    Inherits MetroFramework.Forms.MetroForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuFrm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsbUserName = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsbLogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlToolStripSuperior = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnIndicadores = New System.Windows.Forms.ToolStripButton()
        Me.pnlToolStripDerecho = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnUsuarios = New System.Windows.Forms.ToolStripButton()
        Me.btnTareas = New System.Windows.Forms.ToolStripButton()
        Me.pnlUsuariosTareas = New System.Windows.Forms.Panel()
        Me.pnlTareas = New System.Windows.Forms.Panel()
        Me.pnlDetalleTareas = New System.Windows.Forms.Panel()
        Me.tsTareas = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarTareas = New System.Windows.Forms.ToolStripButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlUsuarios = New System.Windows.Forms.Panel()
        Me.pnlDetalleUsuarios = New System.Windows.Forms.Panel()
        Me.tsUsuarios = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarUsuarios = New System.Windows.Forms.ToolStripButton()
        Me.pnlIndicadores = New System.Windows.Forms.Panel()
        Me.pnlDetalleIndicadores = New System.Windows.Forms.Panel()
        Me.tsIndicadores = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarIndicadores = New System.Windows.Forms.ToolStripButton()
        Me.TimerUsuarios = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTareas = New System.Windows.Forms.Timer(Me.components)
        Me.TimerIndicadores = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnPropietario = New System.Windows.Forms.ToolStripButton()
        Me.btnAbrirCerrarPropietario = New System.Windows.Forms.ToolStripButton()
        Me.PanelInfo.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.pnlToolStripSuperior.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlToolStripDerecho.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pnlUsuariosTareas.SuspendLayout()
        Me.pnlTareas.SuspendLayout()
        Me.tsTareas.SuspendLayout()
        Me.pnlUsuarios.SuspendLayout()
        Me.tsUsuarios.SuspendLayout()
        Me.pnlIndicadores.SuspendLayout()
        Me.tsIndicadores.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Location = New System.Drawing.Point(20, 60)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(924, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ToolTip
        '
        '
        'PanelInfo
        '
        Me.PanelInfo.BackColor = System.Drawing.Color.White
        Me.PanelInfo.Controls.Add(Me.LblDepotValue)
        Me.PanelInfo.Controls.Add(Me.LblOwnerValue)
        Me.PanelInfo.Controls.Add(Me.LblDepot)
        Me.PanelInfo.Controls.Add(Me.LblOwner)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelInfo.Location = New System.Drawing.Point(20, 556)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(924, 40)
        Me.PanelInfo.TabIndex = 12
        '
        'LblDepotValue
        '
        Me.LblDepotValue.AutoSize = True
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.ForeColor = System.Drawing.Color.Black
        Me.LblDepotValue.Location = New System.Drawing.Point(108, 4)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Size = New System.Drawing.Size(96, 13)
        Me.LblDepotValue.TabIndex = 3
        Me.LblDepotValue.Text = "DEPOT_VALUE"
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.AutoSize = True
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.ForeColor = System.Drawing.Color.Black
        Me.LblOwnerValue.Location = New System.Drawing.Point(108, 22)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Size = New System.Drawing.Size(101, 13)
        Me.LblOwnerValue.TabIndex = 2
        Me.LblOwnerValue.Text = "OWNER_VALUE"
        '
        'LblDepot
        '
        Me.LblDepot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepot.ForeColor = System.Drawing.Color.Black
        Me.LblDepot.Location = New System.Drawing.Point(12, 4)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(90, 13)
        Me.LblDepot.TabIndex = 1
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwner
        '
        Me.LblOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwner.ForeColor = System.Drawing.Color.Black
        Me.LblOwner.Location = New System.Drawing.Point(12, 22)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(90, 13)
        Me.LblOwner.TabIndex = 0
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbUserName})
        Me.ToolStrip.Location = New System.Drawing.Point(20, 84)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(924, 25)
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TsbUserName
        '
        Me.TsbUserName.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsbUserName.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbLogout})
        Me.TsbUserName.Image = CType(resources.GetObject("TsbUserName.Image"), System.Drawing.Image)
        Me.TsbUserName.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbUserName.Name = "TsbUserName"
        Me.TsbUserName.Size = New System.Drawing.Size(97, 22)
        Me.TsbUserName.Text = "USERNAME"
        '
        'TsbLogout
        '
        Me.TsbLogout.Image = CType(resources.GetObject("TsbLogout.Image"), System.Drawing.Image)
        Me.TsbLogout.Name = "TsbLogout"
        Me.TsbLogout.Size = New System.Drawing.Size(121, 22)
        Me.TsbLogout.Text = "LOGOUT"
        '
        'pnlToolStripSuperior
        '
        Me.pnlToolStripSuperior.Controls.Add(Me.ToolStrip1)
        Me.pnlToolStripSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolStripSuperior.Location = New System.Drawing.Point(20, 109)
        Me.pnlToolStripSuperior.Name = "pnlToolStripSuperior"
        Me.pnlToolStripSuperior.Size = New System.Drawing.Size(924, 25)
        Me.pnlToolStripSuperior.TabIndex = 16
        Me.pnlToolStripSuperior.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnIndicadores})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(924, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'pnlToolStripDerecho
        '
        Me.pnlToolStripDerecho.Controls.Add(Me.ToolStrip2)
        Me.pnlToolStripDerecho.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlToolStripDerecho.Location = New System.Drawing.Point(919, 134)
        Me.pnlToolStripDerecho.Name = "pnlToolStripDerecho"
        Me.pnlToolStripDerecho.Size = New System.Drawing.Size(25, 422)
        Me.pnlToolStripDerecho.TabIndex = 17
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnUsuarios, Me.btnTareas})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(25, 108)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnUsuarios
        '
        Me.btnUsuarios.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnUsuarios.Image = CType(resources.GetObject("btnUsuarios.Image"), System.Drawing.Image)
        Me.btnUsuarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUsuarios.Name = "btnUsuarios"
        Me.btnUsuarios.Size = New System.Drawing.Size(23, 56)
        Me.btnUsuarios.Text = "Usuarios"
        Me.btnUsuarios.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnTareas
        '
        Me.btnTareas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnTareas.Image = CType(resources.GetObject("btnTareas.Image"), System.Drawing.Image)
        Me.btnTareas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTareas.Name = "btnTareas"
        Me.btnTareas.Size = New System.Drawing.Size(23, 44)
        Me.btnTareas.Text = "Tareas"
        Me.btnTareas.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'pnlUsuariosTareas
        '
        Me.pnlUsuariosTareas.Controls.Add(Me.pnlTareas)
        Me.pnlUsuariosTareas.Controls.Add(Me.Splitter1)
        Me.pnlUsuariosTareas.Controls.Add(Me.pnlUsuarios)
        Me.pnlUsuariosTareas.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlUsuariosTareas.Location = New System.Drawing.Point(719, 134)
        Me.pnlUsuariosTareas.Name = "pnlUsuariosTareas"
        Me.pnlUsuariosTareas.Size = New System.Drawing.Size(200, 422)
        Me.pnlUsuariosTareas.TabIndex = 18
        Me.pnlUsuariosTareas.Visible = False
        '
        'pnlTareas
        '
        Me.pnlTareas.BackColor = System.Drawing.Color.White
        Me.pnlTareas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTareas.Controls.Add(Me.pnlDetalleTareas)
        Me.pnlTareas.Controls.Add(Me.tsTareas)
        Me.pnlTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTareas.Location = New System.Drawing.Point(0, 249)
        Me.pnlTareas.Name = "pnlTareas"
        Me.pnlTareas.Size = New System.Drawing.Size(200, 173)
        Me.pnlTareas.TabIndex = 5
        '
        'pnlDetalleTareas
        '
        Me.pnlDetalleTareas.AutoScroll = True
        Me.pnlDetalleTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalleTareas.Location = New System.Drawing.Point(0, 25)
        Me.pnlDetalleTareas.Name = "pnlDetalleTareas"
        Me.pnlDetalleTareas.Size = New System.Drawing.Size(196, 144)
        Me.pnlDetalleTareas.TabIndex = 3
        '
        'tsTareas
        '
        Me.tsTareas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTareas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.btnCerrarTareas})
        Me.tsTareas.Location = New System.Drawing.Point(0, 0)
        Me.tsTareas.Name = "tsTareas"
        Me.tsTareas.Size = New System.Drawing.Size(196, 25)
        Me.tsTareas.TabIndex = 2
        Me.tsTareas.Text = "ToolStrip4"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Image = CType(resources.GetObject("ToolStripLabel2.Image"), System.Drawing.Image)
        Me.ToolStripLabel2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(44, 22)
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
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 246)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(200, 3)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'pnlUsuarios
        '
        Me.pnlUsuarios.BackColor = System.Drawing.Color.White
        Me.pnlUsuarios.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUsuarios.Controls.Add(Me.pnlDetalleUsuarios)
        Me.pnlUsuarios.Controls.Add(Me.tsUsuarios)
        Me.pnlUsuarios.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUsuarios.Location = New System.Drawing.Point(0, 0)
        Me.pnlUsuarios.Name = "pnlUsuarios"
        Me.pnlUsuarios.Size = New System.Drawing.Size(200, 246)
        Me.pnlUsuarios.TabIndex = 3
        '
        'pnlDetalleUsuarios
        '
        Me.pnlDetalleUsuarios.AutoScroll = True
        Me.pnlDetalleUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalleUsuarios.Location = New System.Drawing.Point(0, 25)
        Me.pnlDetalleUsuarios.Name = "pnlDetalleUsuarios"
        Me.pnlDetalleUsuarios.Size = New System.Drawing.Size(196, 217)
        Me.pnlDetalleUsuarios.TabIndex = 2
        '
        'tsUsuarios
        '
        Me.tsUsuarios.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsUsuarios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.btnCerrarUsuarios})
        Me.tsUsuarios.Location = New System.Drawing.Point(0, 0)
        Me.tsUsuarios.Name = "tsUsuarios"
        Me.tsUsuarios.Size = New System.Drawing.Size(196, 25)
        Me.tsUsuarios.TabIndex = 1
        Me.tsUsuarios.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(56, 22)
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
        'pnlIndicadores
        '
        Me.pnlIndicadores.BackColor = System.Drawing.Color.White
        Me.pnlIndicadores.Controls.Add(Me.pnlDetalleIndicadores)
        Me.pnlIndicadores.Controls.Add(Me.tsIndicadores)
        Me.pnlIndicadores.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIndicadores.Location = New System.Drawing.Point(20, 134)
        Me.pnlIndicadores.Name = "pnlIndicadores"
        Me.pnlIndicadores.Size = New System.Drawing.Size(699, 78)
        Me.pnlIndicadores.TabIndex = 19
        Me.pnlIndicadores.Visible = False
        '
        'pnlDetalleIndicadores
        '
        Me.pnlDetalleIndicadores.AutoScroll = True
        Me.pnlDetalleIndicadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetalleIndicadores.Location = New System.Drawing.Point(0, 25)
        Me.pnlDetalleIndicadores.Name = "pnlDetalleIndicadores"
        Me.pnlDetalleIndicadores.Size = New System.Drawing.Size(699, 53)
        Me.pnlDetalleIndicadores.TabIndex = 3
        '
        'tsIndicadores
        '
        Me.tsIndicadores.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsIndicadores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.btnCerrarIndicadores})
        Me.tsIndicadores.Location = New System.Drawing.Point(0, 0)
        Me.tsIndicadores.Name = "tsIndicadores"
        Me.tsIndicadores.Size = New System.Drawing.Size(699, 25)
        Me.tsIndicadores.TabIndex = 2
        Me.tsIndicadores.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel3.Image = CType(resources.GetObject("ToolStripLabel3.Image"), System.Drawing.Image)
        Me.ToolStripLabel3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(72, 22)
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
        'TimerUsuarios
        '
        Me.TimerUsuarios.Interval = 1
        '
        'TimerTareas
        '
        Me.TimerTareas.Interval = 1
        '
        'TimerIndicadores
        '
        Me.TimerIndicadores.Interval = 1
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPropietario, Me.btnAbrirCerrarPropietario})
        Me.ToolStrip3.Location = New System.Drawing.Point(20, 531)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(699, 25)
        Me.ToolStrip3.TabIndex = 21
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnPropietario
        '
        Me.btnPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPropietario.Image = CType(resources.GetObject("btnPropietario.Image"), System.Drawing.Image)
        Me.btnPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPropietario.Name = "btnPropietario"
        Me.btnPropietario.Size = New System.Drawing.Size(69, 22)
        Me.btnPropietario.Text = "Propietario"
        '
        'btnAbrirCerrarPropietario
        '
        Me.btnAbrirCerrarPropietario.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnAbrirCerrarPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAbrirCerrarPropietario.Image = My.Resources.Resources.BuilderDialog_movedown1
        Me.btnAbrirCerrarPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAbrirCerrarPropietario.Name = "btnAbrirCerrarPropietario"
        Me.btnAbrirCerrarPropietario.Size = New System.Drawing.Size(23, 22)
        '
        'MenuFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 616)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.pnlIndicadores)
        Me.Controls.Add(Me.pnlUsuariosTareas)
        Me.Controls.Add(Me.pnlToolStripDerecho)
        Me.Controls.Add(Me.pnlToolStripSuperior)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MenuFrm"
        Me.Style = MetroFramework.MetroColorStyle.Red
        Me.Text = "AppName"
        Me.TransparencyKey = System.Drawing.Color.Empty
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.pnlToolStripSuperior.ResumeLayout(False)
        Me.pnlToolStripSuperior.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlToolStripDerecho.ResumeLayout(False)
        Me.pnlToolStripDerecho.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pnlUsuariosTareas.ResumeLayout(False)
        Me.pnlTareas.ResumeLayout(False)
        Me.pnlTareas.PerformLayout()
        Me.tsTareas.ResumeLayout(False)
        Me.tsTareas.PerformLayout()
        Me.pnlUsuarios.ResumeLayout(False)
        Me.pnlUsuarios.PerformLayout()
        Me.tsUsuarios.ResumeLayout(False)
        Me.tsUsuarios.PerformLayout()
        Me.pnlIndicadores.ResumeLayout(False)
        Me.pnlIndicadores.PerformLayout()
        Me.tsIndicadores.ResumeLayout(False)
        Me.tsIndicadores.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents PanelInfo As Panel
    Friend WithEvents LblDepotValue As Label
    Friend WithEvents LblOwnerValue As Label
    Friend WithEvents LblDepot As Label
    Friend WithEvents LblOwner As Label
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents TsbUserName As ToolStripDropDownButton
    Friend WithEvents TsbLogout As ToolStripMenuItem
    Friend WithEvents pnlToolStripSuperior As Panel
    Friend WithEvents pnlToolStripDerecho As Panel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents btnIndicadores As ToolStripButton
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents btnUsuarios As ToolStripButton
    Friend WithEvents btnTareas As ToolStripButton
    Friend WithEvents pnlUsuariosTareas As Panel
    Friend WithEvents pnlIndicadores As Panel
    Friend WithEvents tsIndicadores As ToolStrip
    Friend WithEvents btnCerrarIndicadores As ToolStripButton
    Friend WithEvents pnlTareas As Panel
    Friend WithEvents pnlDetalleTareas As Panel
    Friend WithEvents tsTareas As ToolStrip
    Friend WithEvents btnCerrarTareas As ToolStripButton
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents pnlUsuarios As Panel
    Friend WithEvents pnlDetalleUsuarios As Panel
    Friend WithEvents tsUsuarios As ToolStrip
    Friend WithEvents btnCerrarUsuarios As ToolStripButton
    Friend WithEvents TimerUsuarios As Timer
    Friend WithEvents pnlDetalleIndicadores As Panel
    Friend WithEvents ToolStripLabel2 As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripButton
    Friend WithEvents ToolStripLabel3 As ToolStripButton
    Friend WithEvents TimerTareas As Timer
    Friend WithEvents TimerIndicadores As Timer
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents btnPropietario As ToolStripButton
    Friend WithEvents btnAbrirCerrarPropietario As ToolStripButton
    Friend WithEvents ContentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsMenu As ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsMenu As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents ExtencionesYActualizacionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
End Class
