<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ReportesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransaccionesDeMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventarioDeMaterialesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventarioPorUbicacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareasPorUsuarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimientosDeAlmacenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventarioDeMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReservaDeMaterialEtiquetasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReservaDeDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeUbicacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareasDeSeparionDeMaterialesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareasDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespachosConMaterialPendienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PedidosDespachadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareasPorUnPeriodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsbUserName = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsbLogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.SeparacionPedidosPorTransporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.PanelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportesToolStripMenuItem, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ReportesToolStripMenuItem
        '
        Me.ReportesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransaccionesDeMaterialToolStripMenuItem, Me.InventarioDeMaterialesToolStripMenuItem, Me.InventarioPorUbicacionesToolStripMenuItem, Me.TareasPorUsuarioToolStripMenuItem, Me.MovimientosDeAlmacenToolStripMenuItem, Me.InventarioDeMaterialToolStripMenuItem, Me.ReservaDeMaterialEtiquetasToolStripMenuItem, Me.ReservaDeDocumentosToolStripMenuItem, Me.MapaDeUbicacionesToolStripMenuItem, Me.TareasDeSeparionDeMaterialesToolStripMenuItem, Me.TareasDeToolStripMenuItem, Me.DespachosConMaterialPendienteToolStripMenuItem, Me.PedidosDespachadosToolStripMenuItem, Me.ToolStripMenuItem1, Me.TareasPorUnPeriodoToolStripMenuItem, Me.SeparacionPedidosPorTransporteToolStripMenuItem})
        Me.ReportesToolStripMenuItem.Name = "ReportesToolStripMenuItem"
        Me.ReportesToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ReportesToolStripMenuItem.Text = "Reportes"
        '
        'TransaccionesDeMaterialToolStripMenuItem
        '
        Me.TransaccionesDeMaterialToolStripMenuItem.Name = "TransaccionesDeMaterialToolStripMenuItem"
        Me.TransaccionesDeMaterialToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TransaccionesDeMaterialToolStripMenuItem.Text = "Transacciones de material"
        '
        'InventarioDeMaterialesToolStripMenuItem
        '
        Me.InventarioDeMaterialesToolStripMenuItem.Name = "InventarioDeMaterialesToolStripMenuItem"
        Me.InventarioDeMaterialesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.InventarioDeMaterialesToolStripMenuItem.Text = "Inventario de materiales"
        '
        'InventarioPorUbicacionesToolStripMenuItem
        '
        Me.InventarioPorUbicacionesToolStripMenuItem.Name = "InventarioPorUbicacionesToolStripMenuItem"
        Me.InventarioPorUbicacionesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.InventarioPorUbicacionesToolStripMenuItem.Text = "Inventario por ubicaciones"
        '
        'TareasPorUsuarioToolStripMenuItem
        '
        Me.TareasPorUsuarioToolStripMenuItem.Name = "TareasPorUsuarioToolStripMenuItem"
        Me.TareasPorUsuarioToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TareasPorUsuarioToolStripMenuItem.Text = "Tareas por usuario"
        '
        'MovimientosDeAlmacenToolStripMenuItem
        '
        Me.MovimientosDeAlmacenToolStripMenuItem.Name = "MovimientosDeAlmacenToolStripMenuItem"
        Me.MovimientosDeAlmacenToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MovimientosDeAlmacenToolStripMenuItem.Text = "Movimientos de almacen"
        '
        'InventarioDeMaterialToolStripMenuItem
        '
        Me.InventarioDeMaterialToolStripMenuItem.Name = "InventarioDeMaterialToolStripMenuItem"
        Me.InventarioDeMaterialToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.InventarioDeMaterialToolStripMenuItem.Text = "Inventario de material"
        '
        'ReservaDeMaterialEtiquetasToolStripMenuItem
        '
        Me.ReservaDeMaterialEtiquetasToolStripMenuItem.Name = "ReservaDeMaterialEtiquetasToolStripMenuItem"
        Me.ReservaDeMaterialEtiquetasToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ReservaDeMaterialEtiquetasToolStripMenuItem.Text = "Reserva de materiales (Etiquetas)"
        '
        'ReservaDeDocumentosToolStripMenuItem
        '
        Me.ReservaDeDocumentosToolStripMenuItem.Name = "ReservaDeDocumentosToolStripMenuItem"
        Me.ReservaDeDocumentosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ReservaDeDocumentosToolStripMenuItem.Text = "Reserva de materiales (Documentos)"
        '
        'MapaDeUbicacionesToolStripMenuItem
        '
        Me.MapaDeUbicacionesToolStripMenuItem.Name = "MapaDeUbicacionesToolStripMenuItem"
        Me.MapaDeUbicacionesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MapaDeUbicacionesToolStripMenuItem.Text = "Mapa de ubicaciones"
        '
        'TareasDeSeparionDeMaterialesToolStripMenuItem
        '
        Me.TareasDeSeparionDeMaterialesToolStripMenuItem.Name = "TareasDeSeparionDeMaterialesToolStripMenuItem"
        Me.TareasDeSeparionDeMaterialesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TareasDeSeparionDeMaterialesToolStripMenuItem.Text = "Tareas de separion de materiales"
        '
        'TareasDeToolStripMenuItem
        '
        Me.TareasDeToolStripMenuItem.Name = "TareasDeToolStripMenuItem"
        Me.TareasDeToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TareasDeToolStripMenuItem.Text = "Tareas de despacho"
        '
        'DespachosConMaterialPendienteToolStripMenuItem
        '
        Me.DespachosConMaterialPendienteToolStripMenuItem.Name = "DespachosConMaterialPendienteToolStripMenuItem"
        Me.DespachosConMaterialPendienteToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.DespachosConMaterialPendienteToolStripMenuItem.Text = "Despachos con material pendiente"
        '
        'PedidosDespachadosToolStripMenuItem
        '
        Me.PedidosDespachadosToolStripMenuItem.Name = "PedidosDespachadosToolStripMenuItem"
        Me.PedidosDespachadosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.PedidosDespachadosToolStripMenuItem.Text = "Informe de seguros"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(266, 22)
        Me.ToolStripMenuItem1.Text = "Despachos de material"
        '
        'TareasPorUnPeriodoToolStripMenuItem
        '
        Me.TareasPorUnPeriodoToolStripMenuItem.Name = "TareasPorUnPeriodoToolStripMenuItem"
        Me.TareasPorUnPeriodoToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TareasPorUnPeriodoToolStripMenuItem.Text = "Tareas por un periodo"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(36, 20)
        Me.ViewMenu.Text = "&Ver"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Barra de herramientas"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Barra de estado"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(90, 20)
        Me.ToolsMenu.Text = "&Herramientas"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.OptionsToolStripMenuItem.Text = "&Opciones"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(67, 20)
        Me.WindowsMenu.Text = "&Ventanas"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.NewWindowToolStripMenuItem.Text = "&Nueva ventana"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascada"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Mosaico &vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Mosaico &horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&errar todo"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Organizar iconos"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(53, 20)
        Me.HelpMenu.Text = "Ay&uda"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contenido"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.IndexToolStripMenuItem.Text = "&Índice"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SearchToolStripMenuItem.Text = "&Buscar"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(173, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AboutToolStripMenuItem.Text = "&Acerca de..."
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel.Text = "Estado"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbUserName})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip.TabIndex = 15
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
        'PanelInfo
        '
        Me.PanelInfo.BackColor = System.Drawing.SystemColors.Control
        Me.PanelInfo.Controls.Add(Me.LblDepotValue)
        Me.PanelInfo.Controls.Add(Me.LblOwnerValue)
        Me.PanelInfo.Controls.Add(Me.LblDepot)
        Me.PanelInfo.Controls.Add(Me.LblOwner)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelInfo.Location = New System.Drawing.Point(0, 472)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(784, 68)
        Me.PanelInfo.TabIndex = 16
        '
        'LblDepotValue
        '
        Me.LblDepotValue.AutoSize = True
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.ForeColor = System.Drawing.Color.Black
        Me.LblDepotValue.Location = New System.Drawing.Point(108, 28)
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
        Me.LblOwnerValue.Location = New System.Drawing.Point(108, 46)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Size = New System.Drawing.Size(101, 13)
        Me.LblOwnerValue.TabIndex = 2
        Me.LblOwnerValue.Text = "OWNER_VALUE"
        '
        'LblDepot
        '
        Me.LblDepot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepot.ForeColor = System.Drawing.Color.Black
        Me.LblDepot.Location = New System.Drawing.Point(12, 28)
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
        Me.LblOwner.Location = New System.Drawing.Point(12, 46)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(90, 13)
        Me.LblOwner.TabIndex = 0
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeparacionPedidosPorTransporteToolStripMenuItem
        '
        Me.SeparacionPedidosPorTransporteToolStripMenuItem.Name = "SeparacionPedidosPorTransporteToolStripMenuItem"
        Me.SeparacionPedidosPorTransporteToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SeparacionPedidosPorTransporteToolStripMenuItem.Text = "Separacion pedidos por transporte"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsbUserName As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsbLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelInfo As System.Windows.Forms.Panel
    Friend WithEvents LblDepotValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents ReportesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransaccionesDeMaterialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventarioDeMaterialesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventarioPorUbicacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TareasPorUsuarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovimientosDeAlmacenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventarioDeMaterialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReservaDeMaterialEtiquetasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeUbicacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TareasDeSeparionDeMaterialesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReservaDeDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TareasDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DespachosConMaterialPendienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PedidosDespachadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TareasPorUnPeriodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparacionPedidosPorTransporteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
