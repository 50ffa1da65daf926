<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransfersLpnForm_Mod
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransfersLpnForm_Mod))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpLpnSource = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DatagridControlCCLLpnOrigen = New TorreVo.CCLDatagridControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelSearch = New System.Windows.Forms.Panel()
        Me.BtnSearchSrc = New System.Windows.Forms.Button()
        Me.LblCodeSource = New System.Windows.Forms.Label()
        Me.TxtCodeSource = New System.Windows.Forms.TextBox()
        Me.GrpLpnDestination = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CclDatagridControlDestino = New TorreVo.CCLDatagridControl()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSearchDst = New System.Windows.Forms.Button()
        Me.LblCodeDestination = New System.Windows.Forms.Label()
        Me.TxtCodeDestination = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GrpLpnSource.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelSearch.SuspendLayout()
        Me.GrpLpnDestination.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel5)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(947, 547)
        Me.PanelHeader.TabIndex = 11
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.55112!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.897765!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.55112!))
        Me.TableLayoutPanel5.Controls.Add(Me.GrpLpnSource, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GrpLpnDestination, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(4, 36)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(939, 511)
        Me.TableLayoutPanel5.TabIndex = 8
        '
        'GrpLpnSource
        '
        Me.GrpLpnSource.Controls.Add(Me.Panel1)
        Me.GrpLpnSource.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpLpnSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLpnSource.Location = New System.Drawing.Point(3, 3)
        Me.GrpLpnSource.Name = "GrpLpnSource"
        Me.GrpLpnSource.Size = New System.Drawing.Size(440, 505)
        Me.GrpLpnSource.TabIndex = 6
        Me.GrpLpnSource.TabStop = False
        Me.GrpLpnSource.Text = "LPN Source"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DatagridControlCCLLpnOrigen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 456)
        Me.Panel1.TabIndex = 5
        '
        'DatagridControlCCLLpnOrigen
        '
        Me.DatagridControlCCLLpnOrigen.BackColor = System.Drawing.Color.Transparent
        Me.DatagridControlCCLLpnOrigen.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.DatagridControlCCLLpnOrigen.CCLAvanzarConEnterEnGrilla = True
        Me.DatagridControlCCLLpnOrigen.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.DatagridControlCCLLpnOrigen.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.DatagridControlCCLLpnOrigen.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.DatagridControlCCLLpnOrigen.CCLColorLetraTotales = System.Drawing.Color.White
        Me.DatagridControlCCLLpnOrigen.CCLContexto = Nothing
        Me.DatagridControlCCLLpnOrigen.CCLEditarConDobleClic = True
        Me.DatagridControlCCLLpnOrigen.CCLHabilitarAgrupacion = True
        Me.DatagridControlCCLLpnOrigen.CCLLayoutType = Nothing
        Me.DatagridControlCCLLpnOrigen.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Serverside
        Me.DatagridControlCCLLpnOrigen.CCLOrdenamientoColumna = ""
        Me.DatagridControlCCLLpnOrigen.CCLPanelEncabezado = Me.PanelHeader
        Me.DatagridControlCCLLpnOrigen.CCLPanelEncabezadoVisible = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteAgregar = False
        Me.DatagridControlCCLLpnOrigen.CCLPermiteCambiarTamanoFila = False
        Me.DatagridControlCCLLpnOrigen.CCLPermiteEditar = False
        Me.DatagridControlCCLLpnOrigen.CCLPermiteEliminar = False
        Me.DatagridControlCCLLpnOrigen.CCLPermiteExportar = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteExportarExcel = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteGrafico = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteVisualizarColumnas = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteVisualizarOrdenamiento = True
        Me.DatagridControlCCLLpnOrigen.CCLPermiteVisualizarVer = False
        Me.DatagridControlCCLLpnOrigen.CCLReInicializarColumnasAlRefrescar = False
        Me.DatagridControlCCLLpnOrigen.CCLSeleccionMultiple = True
        Me.DatagridControlCCLLpnOrigen.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.FirstRow
        Me.DatagridControlCCLLpnOrigen.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.LinkAndForm
        Me.DatagridControlCCLLpnOrigen.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.LinkAndForm
        Me.DatagridControlCCLLpnOrigen.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DatagridControlCCLLpnOrigen.CCLTituloAgregar = "Agregar"
        Me.DatagridControlCCLLpnOrigen.CCLTituloEdicion = "Editar"
        Me.DatagridControlCCLLpnOrigen.CCLTituloEliminar = "Eliminar"
        Me.DatagridControlCCLLpnOrigen.CCLTituloVer = "Ver"
        Me.DatagridControlCCLLpnOrigen.CCLVerColumnasCantidadMaxima = 10
        Me.DatagridControlCCLLpnOrigen.CCLverColumnasVisualizarTodas = True
        Me.DatagridControlCCLLpnOrigen.CCLVisualizarArchivoDeExcel = True
        Me.DatagridControlCCLLpnOrigen.CeldaConError = False
        Me.DatagridControlCCLLpnOrigen.ConfimandoCambios = False
        Me.DatagridControlCCLLpnOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatagridControlCCLLpnOrigen.Filtro = "True"
        Me.DatagridControlCCLLpnOrigen.Location = New System.Drawing.Point(0, 0)
        Me.DatagridControlCCLLpnOrigen.MensajeError = ""
        Me.DatagridControlCCLLpnOrigen.Name = "DatagridControlCCLLpnOrigen"
        Me.DatagridControlCCLLpnOrigen.Size = New System.Drawing.Size(434, 456)
        Me.DatagridControlCCLLpnOrigen.TabIndex = 6
        Me.DatagridControlCCLLpnOrigen.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.None
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 189.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelSearch, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodeSource, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodeSource, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(434, 30)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'PanelSearch
        '
        Me.PanelSearch.Controls.Add(Me.BtnSearchSrc)
        Me.PanelSearch.Location = New System.Drawing.Point(245, 0)
        Me.PanelSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSearch.Name = "PanelSearch"
        Me.PanelSearch.Size = New System.Drawing.Size(154, 30)
        Me.PanelSearch.TabIndex = 14
        '
        'BtnSearchSrc
        '
        Me.BtnSearchSrc.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearchSrc.Image = CType(resources.GetObject("BtnSearchSrc.Image"), System.Drawing.Image)
        Me.BtnSearchSrc.Location = New System.Drawing.Point(0, 0)
        Me.BtnSearchSrc.Name = "BtnSearchSrc"
        Me.BtnSearchSrc.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearchSrc.TabIndex = 2
        Me.BtnSearchSrc.Text = "SEARCH"
        Me.BtnSearchSrc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearchSrc.UseVisualStyleBackColor = True
        '
        'LblCodeSource
        '
        Me.LblCodeSource.AutoSize = True
        Me.LblCodeSource.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCodeSource.Location = New System.Drawing.Point(57, 0)
        Me.LblCodeSource.Name = "LblCodeSource"
        Me.LblCodeSource.Size = New System.Drawing.Size(37, 30)
        Me.LblCodeSource.TabIndex = 1
        Me.LblCodeSource.Text = "CODE"
        Me.LblCodeSource.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCodeSource
        '
        Me.TxtCodeSource.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodeSource.Location = New System.Drawing.Point(100, 3)
        Me.TxtCodeSource.MaxLength = 32
        Me.TxtCodeSource.Name = "TxtCodeSource"
        Me.TxtCodeSource.Size = New System.Drawing.Size(140, 20)
        Me.TxtCodeSource.TabIndex = 1
        '
        'GrpLpnDestination
        '
        Me.GrpLpnDestination.Controls.Add(Me.Panel8)
        Me.GrpLpnDestination.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpLpnDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLpnDestination.Location = New System.Drawing.Point(494, 3)
        Me.GrpLpnDestination.Name = "GrpLpnDestination"
        Me.GrpLpnDestination.Size = New System.Drawing.Size(442, 505)
        Me.GrpLpnDestination.TabIndex = 7
        Me.GrpLpnDestination.TabStop = False
        Me.GrpLpnDestination.Text = "Lpn Destination"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.CclDatagridControlDestino)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 46)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(436, 456)
        Me.Panel8.TabIndex = 7
        '
        'CclDatagridControlDestino
        '
        Me.CclDatagridControlDestino.BackColor = System.Drawing.Color.Transparent
        Me.CclDatagridControlDestino.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CclDatagridControlDestino.CCLAvanzarConEnterEnGrilla = True
        Me.CclDatagridControlDestino.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CclDatagridControlDestino.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CclDatagridControlDestino.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CclDatagridControlDestino.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CclDatagridControlDestino.CCLContexto = Nothing
        Me.CclDatagridControlDestino.CCLEditarConDobleClic = True
        Me.CclDatagridControlDestino.CCLHabilitarAgrupacion = True
        Me.CclDatagridControlDestino.CCLLayoutType = Nothing
        Me.CclDatagridControlDestino.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Serverside
        Me.CclDatagridControlDestino.CCLOrdenamientoColumna = ""
        Me.CclDatagridControlDestino.CCLPanelEncabezado = Me.PanelHeader
        Me.CclDatagridControlDestino.CCLPanelEncabezadoVisible = True
        Me.CclDatagridControlDestino.CCLPermiteAgregar = False
        Me.CclDatagridControlDestino.CCLPermiteCambiarTamanoFila = False
        Me.CclDatagridControlDestino.CCLPermiteEditar = False
        Me.CclDatagridControlDestino.CCLPermiteEliminar = False
        Me.CclDatagridControlDestino.CCLPermiteExportar = True
        Me.CclDatagridControlDestino.CCLPermiteExportarExcel = True
        Me.CclDatagridControlDestino.CCLPermiteGrafico = True
        Me.CclDatagridControlDestino.CCLPermiteVisualizarColumnas = True
        Me.CclDatagridControlDestino.CCLPermiteVisualizarOrdenamiento = True
        Me.CclDatagridControlDestino.CCLPermiteVisualizarVer = False
        Me.CclDatagridControlDestino.CCLReInicializarColumnasAlRefrescar = False
        Me.CclDatagridControlDestino.CCLSeleccionMultiple = True
        Me.CclDatagridControlDestino.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.FirstRow
        Me.CclDatagridControlDestino.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.LinkAndForm
        Me.CclDatagridControlDestino.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.LinkAndForm
        Me.CclDatagridControlDestino.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CclDatagridControlDestino.CCLTituloAgregar = "Agregar"
        Me.CclDatagridControlDestino.CCLTituloEdicion = "Editar"
        Me.CclDatagridControlDestino.CCLTituloEliminar = "Eliminar"
        Me.CclDatagridControlDestino.CCLTituloVer = "Ver"
        Me.CclDatagridControlDestino.CCLVerColumnasCantidadMaxima = 10
        Me.CclDatagridControlDestino.CCLverColumnasVisualizarTodas = True
        Me.CclDatagridControlDestino.CCLVisualizarArchivoDeExcel = True
        Me.CclDatagridControlDestino.CeldaConError = False
        Me.CclDatagridControlDestino.ConfimandoCambios = False
        Me.CclDatagridControlDestino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CclDatagridControlDestino.Filtro = "True"
        Me.CclDatagridControlDestino.Location = New System.Drawing.Point(0, 0)
        Me.CclDatagridControlDestino.MensajeError = ""
        Me.CclDatagridControlDestino.Name = "CclDatagridControlDestino"
        Me.CclDatagridControlDestino.Size = New System.Drawing.Size(436, 456)
        Me.CclDatagridControlDestino.TabIndex = 7
        Me.CclDatagridControlDestino.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.None
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCodeDestination, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtCodeDestination, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(436, 30)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnSearchDst)
        Me.Panel4.Location = New System.Drawing.Point(245, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(154, 30)
        Me.Panel4.TabIndex = 14
        '
        'BtnSearchDst
        '
        Me.BtnSearchDst.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearchDst.Image = CType(resources.GetObject("BtnSearchDst.Image"), System.Drawing.Image)
        Me.BtnSearchDst.Location = New System.Drawing.Point(0, 0)
        Me.BtnSearchDst.Name = "BtnSearchDst"
        Me.BtnSearchDst.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearchDst.TabIndex = 4
        Me.BtnSearchDst.Text = "SEARCH"
        Me.BtnSearchDst.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearchDst.UseVisualStyleBackColor = True
        '
        'LblCodeDestination
        '
        Me.LblCodeDestination.AutoSize = True
        Me.LblCodeDestination.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCodeDestination.Location = New System.Drawing.Point(57, 0)
        Me.LblCodeDestination.Name = "LblCodeDestination"
        Me.LblCodeDestination.Size = New System.Drawing.Size(37, 30)
        Me.LblCodeDestination.TabIndex = 1
        Me.LblCodeDestination.Text = "CODE"
        Me.LblCodeDestination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCodeDestination
        '
        Me.TxtCodeDestination.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodeDestination.Location = New System.Drawing.Point(100, 3)
        Me.TxtCodeDestination.MaxLength = 32
        Me.TxtCodeDestination.Name = "TxtCodeDestination"
        Me.TxtCodeDestination.Size = New System.Drawing.Size(140, 20)
        Me.TxtCodeDestination.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel10)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(449, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(39, 505)
        Me.Panel5.TabIndex = 8
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 47)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(39, 458)
        Me.Panel10.TabIndex = 38
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnSave)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(39, 29)
        Me.Panel7.TabIndex = 37
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSave.Enabled = False
        Me.BtnSave.Location = New System.Drawing.Point(0, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(39, 29)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = ">>"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(39, 18)
        Me.Panel6.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(939, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icon_pallet.gif")
        Me.ImageList1.Images.SetKeyName(1, "1369371891_49634.ico")
        Me.ImageList1.Images.SetKeyName(2, "spreadsheet.png")
        Me.ImageList1.Images.SetKeyName(3, "barcode.png")
        Me.ImageList1.Images.SetKeyName(4, "01_refresh.png")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 547)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(947, 24)
        Me.Panel3.TabIndex = 30
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'TransfersLpnForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(947, 571)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "TransfersLpnForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.PanelHeader.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.GrpLpnSource.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelSearch.ResumeLayout(False)
        Me.GrpLpnDestination.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodeSource As System.Windows.Forms.Label
    Friend WithEvents TxtCodeSource As System.Windows.Forms.TextBox
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents GrpLpnSource As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BtnSearchSrc As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DatagridControlCCLLpnOrigen As TorreVo.CCLDatagridControl
    Friend WithEvents GrpLpnDestination As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CclDatagridControlDestino As TorreVo.CCLDatagridControl
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearchDst As System.Windows.Forms.Button
    Friend WithEvents LblCodeDestination As System.Windows.Forms.Label
    Friend WithEvents TxtCodeDestination As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
