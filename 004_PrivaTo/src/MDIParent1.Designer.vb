<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.MantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PGeneralesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaisesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CiudadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstalacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlmacenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImpresorasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpresorasUsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TerminalesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PTiposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PedidosDeEntradasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeidosDeSalidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncidentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RacksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CajasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlmacenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AreasDeEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AreasDePickingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AreasDeReposiciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÁreasDeMuellesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÁreasDeTransitoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MuellesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeccionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasillosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UbicacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterfazListasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterfazValoresDeListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UnidadesDeMedidaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValoresDeListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TercerosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterfazClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterfazTiendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProveedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropietariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropietariosAlmacénToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportadorasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlTraficoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroVehiculosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConductoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosYGruposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosTiposTareasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosRolesYRecursosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaciónRecursosGruposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReglasYEstrategiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReglasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstrategiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.RestriccionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObjetosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtributosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConjucionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeOperandosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperandosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.CategoriaClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MantenimientoToolStripMenuItem, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'MantenimientoToolStripMenuItem
        '
        Me.MantenimientoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PGeneralesToolStripMenuItem, Me.PTiposToolStripMenuItem, Me.ToolStripSeparator4, Me.AlmacenToolStripMenuItem, Me.ProductosToolStripMenuItem, Me.ToolStripSeparator3, Me.TercerosToolStripMenuItem, Me.ControlTraficoToolStripMenuItem, Me.UsuariosYGruposToolStripMenuItem, Me.ToolStripSeparator6, Me.ReglasYEstrategiasToolStripMenuItem, Me.ToolStripSeparator7, Me.RestriccionesToolStripMenuItem, Me.TareasToolStripMenuItem})
        Me.MantenimientoToolStripMenuItem.Name = "MantenimientoToolStripMenuItem"
        Me.MantenimientoToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.MantenimientoToolStripMenuItem.Text = "Mantenimiento"
        '
        'PGeneralesToolStripMenuItem
        '
        Me.PGeneralesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaisesToolStripMenuItem, Me.DepartamentosToolStripMenuItem, Me.CiudadesToolStripMenuItem, Me.InstalacionesToolStripMenuItem, Me.AlmacenesToolStripMenuItem, Me.ToolStripSeparator2, Me.ImpresorasToolStripMenuItem, Me.ImpresorasUsuariosToolStripMenuItem, Me.ToolStripSeparator5, Me.TerminalesToolStripMenuItem1})
        Me.PGeneralesToolStripMenuItem.Name = "PGeneralesToolStripMenuItem"
        Me.PGeneralesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PGeneralesToolStripMenuItem.Text = "Párametros Generales"
        '
        'PaisesToolStripMenuItem
        '
        Me.PaisesToolStripMenuItem.Name = "PaisesToolStripMenuItem"
        Me.PaisesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PaisesToolStripMenuItem.Text = "Paises"
        '
        'DepartamentosToolStripMenuItem
        '
        Me.DepartamentosToolStripMenuItem.Name = "DepartamentosToolStripMenuItem"
        Me.DepartamentosToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DepartamentosToolStripMenuItem.Text = "Departamentos"
        '
        'CiudadesToolStripMenuItem
        '
        Me.CiudadesToolStripMenuItem.Name = "CiudadesToolStripMenuItem"
        Me.CiudadesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CiudadesToolStripMenuItem.Text = "Ciudades"
        '
        'InstalacionesToolStripMenuItem
        '
        Me.InstalacionesToolStripMenuItem.Name = "InstalacionesToolStripMenuItem"
        Me.InstalacionesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.InstalacionesToolStripMenuItem.Text = "Instalaciones"
        '
        'AlmacenesToolStripMenuItem
        '
        Me.AlmacenesToolStripMenuItem.Name = "AlmacenesToolStripMenuItem"
        Me.AlmacenesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AlmacenesToolStripMenuItem.Text = "Almacenes"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(185, 6)
        '
        'ImpresorasToolStripMenuItem
        '
        Me.ImpresorasToolStripMenuItem.Name = "ImpresorasToolStripMenuItem"
        Me.ImpresorasToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ImpresorasToolStripMenuItem.Text = "Impresoras"
        '
        'ImpresorasUsuariosToolStripMenuItem
        '
        Me.ImpresorasUsuariosToolStripMenuItem.Name = "ImpresorasUsuariosToolStripMenuItem"
        Me.ImpresorasUsuariosToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ImpresorasUsuariosToolStripMenuItem.Text = "Impresoras - Usuarios"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(185, 6)
        '
        'TerminalesToolStripMenuItem1
        '
        Me.TerminalesToolStripMenuItem1.Name = "TerminalesToolStripMenuItem1"
        Me.TerminalesToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.TerminalesToolStripMenuItem1.Text = "Terminales"
        '
        'PTiposToolStripMenuItem
        '
        Me.PTiposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PedidosDeEntradasToolStripMenuItem, Me.PeidosDeSalidaToolStripMenuItem, Me.IncidentesToolStripMenuItem, Me.RacksToolStripMenuItem, Me.TerminalesToolStripMenuItem, Me.TipoDeItemToolStripMenuItem, Me.CajasToolStripMenuItem})
        Me.PTiposToolStripMenuItem.Name = "PTiposToolStripMenuItem"
        Me.PTiposToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PTiposToolStripMenuItem.Text = "Parámetros de Tipos"
        '
        'PedidosDeEntradasToolStripMenuItem
        '
        Me.PedidosDeEntradasToolStripMenuItem.Name = "PedidosDeEntradasToolStripMenuItem"
        Me.PedidosDeEntradasToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PedidosDeEntradasToolStripMenuItem.Text = "Pedidos de Entrada"
        '
        'PeidosDeSalidaToolStripMenuItem
        '
        Me.PeidosDeSalidaToolStripMenuItem.Name = "PeidosDeSalidaToolStripMenuItem"
        Me.PeidosDeSalidaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PeidosDeSalidaToolStripMenuItem.Text = "Pedidos de Salida"
        '
        'IncidentesToolStripMenuItem
        '
        Me.IncidentesToolStripMenuItem.Name = "IncidentesToolStripMenuItem"
        Me.IncidentesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.IncidentesToolStripMenuItem.Text = "Incidentes"
        '
        'RacksToolStripMenuItem
        '
        Me.RacksToolStripMenuItem.Name = "RacksToolStripMenuItem"
        Me.RacksToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RacksToolStripMenuItem.Text = "Racks"
        '
        'TerminalesToolStripMenuItem
        '
        Me.TerminalesToolStripMenuItem.Name = "TerminalesToolStripMenuItem"
        Me.TerminalesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TerminalesToolStripMenuItem.Text = "Terminales"
        '
        'TipoDeItemToolStripMenuItem
        '
        Me.TipoDeItemToolStripMenuItem.Name = "TipoDeItemToolStripMenuItem"
        Me.TipoDeItemToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TipoDeItemToolStripMenuItem.Text = "Tipo de Item"
        '
        'CajasToolStripMenuItem
        '
        Me.CajasToolStripMenuItem.Name = "CajasToolStripMenuItem"
        Me.CajasToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CajasToolStripMenuItem.Text = "Cajas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(185, 6)
        '
        'AlmacenToolStripMenuItem
        '
        Me.AlmacenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AreasDeEntradaToolStripMenuItem, Me.AreasDePickingToolStripMenuItem, Me.AreasDeReposiciónToolStripMenuItem, Me.ÁreasDeMuellesToolStripMenuItem, Me.ÁreasDeTransitoToolStripMenuItem, Me.ToolStripSeparator1, Me.MuellesToolStripMenuItem, Me.SeccionesToolStripMenuItem, Me.PasillosToolStripMenuItem, Me.UbicacionesToolStripMenuItem})
        Me.AlmacenToolStripMenuItem.Name = "AlmacenToolStripMenuItem"
        Me.AlmacenToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AlmacenToolStripMenuItem.Text = "Almacén"
        '
        'AreasDeEntradaToolStripMenuItem
        '
        Me.AreasDeEntradaToolStripMenuItem.Name = "AreasDeEntradaToolStripMenuItem"
        Me.AreasDeEntradaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AreasDeEntradaToolStripMenuItem.Text = "Áreas de Entrada"
        '
        'AreasDePickingToolStripMenuItem
        '
        Me.AreasDePickingToolStripMenuItem.Name = "AreasDePickingToolStripMenuItem"
        Me.AreasDePickingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AreasDePickingToolStripMenuItem.Text = "Áreas de Picking"
        '
        'AreasDeReposiciónToolStripMenuItem
        '
        Me.AreasDeReposiciónToolStripMenuItem.Name = "AreasDeReposiciónToolStripMenuItem"
        Me.AreasDeReposiciónToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AreasDeReposiciónToolStripMenuItem.Text = "Áreas de Reposición"
        '
        'ÁreasDeMuellesToolStripMenuItem
        '
        Me.ÁreasDeMuellesToolStripMenuItem.Name = "ÁreasDeMuellesToolStripMenuItem"
        Me.ÁreasDeMuellesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ÁreasDeMuellesToolStripMenuItem.Text = "Áreas de Muelles"
        '
        'ÁreasDeTransitoToolStripMenuItem
        '
        Me.ÁreasDeTransitoToolStripMenuItem.Name = "ÁreasDeTransitoToolStripMenuItem"
        Me.ÁreasDeTransitoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ÁreasDeTransitoToolStripMenuItem.Text = "Áreas de Transito"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'MuellesToolStripMenuItem
        '
        Me.MuellesToolStripMenuItem.Name = "MuellesToolStripMenuItem"
        Me.MuellesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MuellesToolStripMenuItem.Text = "Muelles"
        '
        'SeccionesToolStripMenuItem
        '
        Me.SeccionesToolStripMenuItem.Name = "SeccionesToolStripMenuItem"
        Me.SeccionesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SeccionesToolStripMenuItem.Text = "Secciones"
        '
        'PasillosToolStripMenuItem
        '
        Me.PasillosToolStripMenuItem.Name = "PasillosToolStripMenuItem"
        Me.PasillosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PasillosToolStripMenuItem.Text = "Pasillos"
        '
        'UbicacionesToolStripMenuItem
        '
        Me.UbicacionesToolStripMenuItem.Name = "UbicacionesToolStripMenuItem"
        Me.UbicacionesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UbicacionesToolStripMenuItem.Text = "Ubicaciones"
        '
        'ProductosToolStripMenuItem
        '
        Me.ProductosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InterfazListasToolStripMenuItem, Me.InterfazValoresDeListaToolStripMenuItem, Me.ToolStripSeparator9, Me.UnidadesDeMedidaToolStripMenuItem1, Me.ListasToolStripMenuItem, Me.ValoresDeListaToolStripMenuItem})
        Me.ProductosToolStripMenuItem.Name = "ProductosToolStripMenuItem"
        Me.ProductosToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ProductosToolStripMenuItem.Text = "Productos"
        '
        'InterfazListasToolStripMenuItem
        '
        Me.InterfazListasToolStripMenuItem.Name = "InterfazListasToolStripMenuItem"
        Me.InterfazListasToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.InterfazListasToolStripMenuItem.Text = "Interfaz Listas"
        '
        'InterfazValoresDeListaToolStripMenuItem
        '
        Me.InterfazValoresDeListaToolStripMenuItem.Name = "InterfazValoresDeListaToolStripMenuItem"
        Me.InterfazValoresDeListaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.InterfazValoresDeListaToolStripMenuItem.Text = "Interfaz Valores de Lista"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(194, 6)
        '
        'UnidadesDeMedidaToolStripMenuItem1
        '
        Me.UnidadesDeMedidaToolStripMenuItem1.Name = "UnidadesDeMedidaToolStripMenuItem1"
        Me.UnidadesDeMedidaToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.UnidadesDeMedidaToolStripMenuItem1.Text = "Unidades de Medida"
        '
        'ListasToolStripMenuItem
        '
        Me.ListasToolStripMenuItem.Name = "ListasToolStripMenuItem"
        Me.ListasToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ListasToolStripMenuItem.Text = "Listas"
        '
        'ValoresDeListaToolStripMenuItem
        '
        Me.ValoresDeListaToolStripMenuItem.Name = "ValoresDeListaToolStripMenuItem"
        Me.ValoresDeListaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ValoresDeListaToolStripMenuItem.Text = "Valores de Lista"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(185, 6)
        '
        'TercerosToolStripMenuItem
        '
        Me.TercerosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InterfazClientesToolStripMenuItem, Me.InterfazTiendasToolStripMenuItem, Me.ToolStripSeparator10, Me.ClientesToolStripMenuItem, Me.TiendasToolStripMenuItem, Me.ProveedoresToolStripMenuItem, Me.PropietariosToolStripMenuItem, Me.PropietariosAlmacénToolStripMenuItem, Me.TransportadorasToolStripMenuItem, Me.CategoriaClientesToolStripMenuItem})
        Me.TercerosToolStripMenuItem.Name = "TercerosToolStripMenuItem"
        Me.TercerosToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TercerosToolStripMenuItem.Text = "Terceros"
        '
        'InterfazClientesToolStripMenuItem
        '
        Me.InterfazClientesToolStripMenuItem.Name = "InterfazClientesToolStripMenuItem"
        Me.InterfazClientesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.InterfazClientesToolStripMenuItem.Text = "Interfaz Clientes"
        '
        'InterfazTiendasToolStripMenuItem
        '
        Me.InterfazTiendasToolStripMenuItem.Name = "InterfazTiendasToolStripMenuItem"
        Me.InterfazTiendasToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.InterfazTiendasToolStripMenuItem.Text = "Interfaz Tiendas"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(186, 6)
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
        '
        'TiendasToolStripMenuItem
        '
        Me.TiendasToolStripMenuItem.Name = "TiendasToolStripMenuItem"
        Me.TiendasToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.TiendasToolStripMenuItem.Text = "Tiendas"
        '
        'ProveedoresToolStripMenuItem
        '
        Me.ProveedoresToolStripMenuItem.Name = "ProveedoresToolStripMenuItem"
        Me.ProveedoresToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ProveedoresToolStripMenuItem.Text = "Proveedores"
        '
        'PropietariosToolStripMenuItem
        '
        Me.PropietariosToolStripMenuItem.Name = "PropietariosToolStripMenuItem"
        Me.PropietariosToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PropietariosToolStripMenuItem.Text = "Propietarios"
        '
        'PropietariosAlmacénToolStripMenuItem
        '
        Me.PropietariosAlmacénToolStripMenuItem.Name = "PropietariosAlmacénToolStripMenuItem"
        Me.PropietariosAlmacénToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PropietariosAlmacénToolStripMenuItem.Text = "Propietarios-Almacén"
        '
        'TransportadorasToolStripMenuItem
        '
        Me.TransportadorasToolStripMenuItem.Name = "TransportadorasToolStripMenuItem"
        Me.TransportadorasToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.TransportadorasToolStripMenuItem.Text = "Transportadoras"
        '
        'ControlTraficoToolStripMenuItem
        '
        Me.ControlTraficoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroVehiculosToolStripMenuItem, Me.ConductoresToolStripMenuItem})
        Me.ControlTraficoToolStripMenuItem.Name = "ControlTraficoToolStripMenuItem"
        Me.ControlTraficoToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ControlTraficoToolStripMenuItem.Text = "Control Tráfico"
        '
        'RegistroVehiculosToolStripMenuItem
        '
        Me.RegistroVehiculosToolStripMenuItem.Name = "RegistroVehiculosToolStripMenuItem"
        Me.RegistroVehiculosToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RegistroVehiculosToolStripMenuItem.Text = "Registro Vehiculos"
        '
        'ConductoresToolStripMenuItem
        '
        Me.ConductoresToolStripMenuItem.Name = "ConductoresToolStripMenuItem"
        Me.ConductoresToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ConductoresToolStripMenuItem.Text = "Conductores"
        '
        'UsuariosYGruposToolStripMenuItem
        '
        Me.UsuariosYGruposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsuariosToolStripMenuItem, Me.UsuariosTiposTareasToolStripMenuItem, Me.UsuariosRolesYRecursosToolStripMenuItem, Me.RelaciónRecursosGruposToolStripMenuItem})
        Me.UsuariosYGruposToolStripMenuItem.Name = "UsuariosYGruposToolStripMenuItem"
        Me.UsuariosYGruposToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.UsuariosYGruposToolStripMenuItem.Text = "Usuarios y Grupos"
        '
        'UsuariosToolStripMenuItem
        '
        Me.UsuariosToolStripMenuItem.Name = "UsuariosToolStripMenuItem"
        Me.UsuariosToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.UsuariosToolStripMenuItem.Text = "Usuarios"
        '
        'UsuariosTiposTareasToolStripMenuItem
        '
        Me.UsuariosTiposTareasToolStripMenuItem.Name = "UsuariosTiposTareasToolStripMenuItem"
        Me.UsuariosTiposTareasToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.UsuariosTiposTareasToolStripMenuItem.Text = "Usuarios - Tipos Tareas"
        '
        'UsuariosRolesYRecursosToolStripMenuItem
        '
        Me.UsuariosRolesYRecursosToolStripMenuItem.Name = "UsuariosRolesYRecursosToolStripMenuItem"
        Me.UsuariosRolesYRecursosToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.UsuariosRolesYRecursosToolStripMenuItem.Text = "Usuarios, Roles y Recursos"
        '
        'RelaciónRecursosGruposToolStripMenuItem
        '
        Me.RelaciónRecursosGruposToolStripMenuItem.Name = "RelaciónRecursosGruposToolStripMenuItem"
        Me.RelaciónRecursosGruposToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.RelaciónRecursosGruposToolStripMenuItem.Text = "Relación recursos grupos"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(185, 6)
        '
        'ReglasYEstrategiasToolStripMenuItem
        '
        Me.ReglasYEstrategiasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReglasToolStripMenuItem, Me.EstrategiasToolStripMenuItem})
        Me.ReglasYEstrategiasToolStripMenuItem.Name = "ReglasYEstrategiasToolStripMenuItem"
        Me.ReglasYEstrategiasToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReglasYEstrategiasToolStripMenuItem.Text = "Reglas y Estrategias"
        '
        'ReglasToolStripMenuItem
        '
        Me.ReglasToolStripMenuItem.Name = "ReglasToolStripMenuItem"
        Me.ReglasToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ReglasToolStripMenuItem.Text = "Reglas"
        '
        'EstrategiasToolStripMenuItem
        '
        Me.EstrategiasToolStripMenuItem.Name = "EstrategiasToolStripMenuItem"
        Me.EstrategiasToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.EstrategiasToolStripMenuItem.Text = "Estrategias"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(185, 6)
        '
        'RestriccionesToolStripMenuItem
        '
        Me.RestriccionesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ObjetosToolStripMenuItem, Me.TiposDeDatosToolStripMenuItem, Me.AtributosToolStripMenuItem, Me.ConjucionesToolStripMenuItem, Me.TiposDeOperandosToolStripMenuItem, Me.OperadoresToolStripMenuItem, Me.OperandosToolStripMenuItem})
        Me.RestriccionesToolStripMenuItem.Name = "RestriccionesToolStripMenuItem"
        Me.RestriccionesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.RestriccionesToolStripMenuItem.Text = "Restricciones"
        '
        'ObjetosToolStripMenuItem
        '
        Me.ObjetosToolStripMenuItem.Name = "ObjetosToolStripMenuItem"
        Me.ObjetosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ObjetosToolStripMenuItem.Text = "Objetos"
        '
        'TiposDeDatosToolStripMenuItem
        '
        Me.TiposDeDatosToolStripMenuItem.Name = "TiposDeDatosToolStripMenuItem"
        Me.TiposDeDatosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TiposDeDatosToolStripMenuItem.Text = "Tipos de Datos"
        '
        'AtributosToolStripMenuItem
        '
        Me.AtributosToolStripMenuItem.Name = "AtributosToolStripMenuItem"
        Me.AtributosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AtributosToolStripMenuItem.Text = "Atributos"
        '
        'ConjucionesToolStripMenuItem
        '
        Me.ConjucionesToolStripMenuItem.Name = "ConjucionesToolStripMenuItem"
        Me.ConjucionesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ConjucionesToolStripMenuItem.Text = "Conjuciones"
        '
        'TiposDeOperandosToolStripMenuItem
        '
        Me.TiposDeOperandosToolStripMenuItem.Name = "TiposDeOperandosToolStripMenuItem"
        Me.TiposDeOperandosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TiposDeOperandosToolStripMenuItem.Text = "Tipos de Operandos"
        '
        'OperadoresToolStripMenuItem
        '
        Me.OperadoresToolStripMenuItem.Name = "OperadoresToolStripMenuItem"
        Me.OperadoresToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OperadoresToolStripMenuItem.Text = "Operadores"
        '
        'OperandosToolStripMenuItem
        '
        Me.OperandosToolStripMenuItem.Name = "OperandosToolStripMenuItem"
        Me.OperandosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OperandosToolStripMenuItem.Text = "Operandos"
        '
        'TareasToolStripMenuItem
        '
        Me.TareasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónToolStripMenuItem})
        Me.TareasToolStripMenuItem.Name = "TareasToolStripMenuItem"
        Me.TareasToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TareasToolStripMenuItem.Text = "Tareas"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ConfiguraciónToolStripMenuItem.Text = "Configuración"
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
        Me.StatusStrip.Location = New System.Drawing.Point(0, 640)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(884, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel.Text = "Estado"
        '
        'CategoriaClientesToolStripMenuItem
        '
        Me.CategoriaClientesToolStripMenuItem.Name = "CategoriaClientesToolStripMenuItem"
        Me.CategoriaClientesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CategoriaClientesToolStripMenuItem.Text = "Categoria Clientes"
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 662)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MDIParent1"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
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
    Friend WithEvents MantenimientoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProductosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AlmacenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SeccionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasillosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UbicacionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PTiposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AreasDeEntradaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AreasDePickingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents AreasDeReposiciónToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RacksToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnidadesDeMedidaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PGeneralesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaisesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DepartamentosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CiudadesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents InstalacionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AlmacenesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PedidosDeEntradasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PeidosDeSalidaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IncidentesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TerminalesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TercerosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProveedoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PropietariosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TransportadorasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÁreasDeMuellesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MuellesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ControlTraficoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RegistroVehiculosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConductoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsuariosYGruposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsuariosTiposTareasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents TipoDeItemToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÁreasDeTransitoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImpresorasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TerminalesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ImpresorasUsuariosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ReglasYEstrategiasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReglasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents EstrategiasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents InterfazClientesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InterfazTiendasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents ListasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ValoresDeListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CajasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TiendasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RestriccionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ObjetosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TiposDeDatosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AtributosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConjucionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TiposDeOperandosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OperadoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OperandosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PropietariosAlmacénToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TareasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfiguraciónToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InterfazListasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InterfazValoresDeListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsuariosRolesYRecursosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RelaciónRecursosGruposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CategoriaClientesToolStripMenuItem As ToolStripMenuItem
End Class
