<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTibInboundOrdersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryTibInboundOrdersForm_Mod))
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.lblInvoice = New System.Windows.Forms.Label()
        Me.LblInboundType = New System.Windows.Forms.Label()
        Me.txtPurchaseOrder = New System.Windows.Forms.TextBox()
        Me.lblPurchaseOrder = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.TxtServiceDate = New System.Windows.Forms.MaskedTextBox()
        Me.CmbStates = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.TxtDocument = New System.Windows.Forms.TextBox()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.LblProvider = New System.Windows.Forms.Label()
        Me.LblProviderValue = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnProvidersSupr = New System.Windows.Forms.Button()
        Me.BtnProviders = New System.Windows.Forms.Button()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.CmbInboundType = New System.Windows.Forms.ComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsUnfilled = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsEnabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.PnlFooter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 434)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(889, 24)
        Me.PnlFooter.TabIndex = 15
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
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(807, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 32)
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(889, 32)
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 168.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtInvoice, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblInvoice, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInboundType, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPurchaseOrder, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPurchaseOrder, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDate, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtServiceDate, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbStates, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDocument, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDocument, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProvider, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProviderValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNote, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNote, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbInboundType, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(850, 103)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'txtInvoice
        '
        Me.txtInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvoice.Location = New System.Drawing.Point(413, 79)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(74, 20)
        Me.txtInvoice.TabIndex = 31
        '
        'lblInvoice
        '
        Me.lblInvoice.AutoSize = True
        Me.lblInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInvoice.Location = New System.Drawing.Point(283, 76)
        Me.lblInvoice.Name = "lblInvoice"
        Me.lblInvoice.Size = New System.Drawing.Size(124, 28)
        Me.lblInvoice.TabIndex = 30
        Me.lblInvoice.Text = "INVOICE"
        Me.lblInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInboundType
        '
        Me.LblInboundType.AutoSize = True
        Me.LblInboundType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblInboundType.Location = New System.Drawing.Point(50, 56)
        Me.LblInboundType.Name = "LblInboundType"
        Me.LblInboundType.Size = New System.Drawing.Size(77, 20)
        Me.LblInboundType.TabIndex = 40
        Me.LblInboundType.Text = "ORDER TYPE"
        Me.LblInboundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPurchaseOrder
        '
        Me.txtPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPurchaseOrder.Location = New System.Drawing.Point(133, 79)
        Me.txtPurchaseOrder.Name = "txtPurchaseOrder"
        Me.txtPurchaseOrder.Size = New System.Drawing.Size(144, 20)
        Me.txtPurchaseOrder.TabIndex = 29
        '
        'lblPurchaseOrder
        '
        Me.lblPurchaseOrder.AutoSize = True
        Me.lblPurchaseOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPurchaseOrder.Location = New System.Drawing.Point(3, 76)
        Me.lblPurchaseOrder.Name = "lblPurchaseOrder"
        Me.lblPurchaseOrder.Size = New System.Drawing.Size(124, 28)
        Me.lblPurchaseOrder.TabIndex = 28
        Me.lblPurchaseOrder.Text = "PURCHASE ORDER"
        Me.lblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(109, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 28)
        Me.LblId.TabIndex = 6
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtId
        '
        Me.TxtId.Location = New System.Drawing.Point(133, 3)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(144, 20)
        Me.TxtId.TabIndex = 1
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = True
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDate.Location = New System.Drawing.Point(319, 28)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(88, 28)
        Me.LblServiceDate.TabIndex = 5
        Me.LblServiceDate.Text = "SERVICE_DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtServiceDate
        '
        Me.TxtServiceDate.Location = New System.Drawing.Point(413, 31)
        Me.TxtServiceDate.Mask = "00/00/0000"
        Me.TxtServiceDate.Name = "TxtServiceDate"
        Me.TxtServiceDate.Size = New System.Drawing.Size(70, 20)
        Me.TxtServiceDate.TabIndex = 5
        Me.TxtServiceDate.ValidatingType = GetType(Date)
        '
        'CmbStates
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbStates, 2)
        Me.CmbStates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStates.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStates.FormattingEnabled = True
        Me.CmbStates.Location = New System.Drawing.Point(581, 31)
        Me.CmbStates.Name = "CmbStates"
        Me.CmbStates.Size = New System.Drawing.Size(116, 21)
        Me.CmbStates.TabIndex = 4
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(533, 28)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 3
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDocument
        '
        Me.TxtDocument.Location = New System.Drawing.Point(133, 31)
        Me.TxtDocument.Name = "TxtDocument"
        Me.TxtDocument.Size = New System.Drawing.Size(144, 20)
        Me.TxtDocument.TabIndex = 2
        '
        'LblDocument
        '
        Me.LblDocument.AutoSize = True
        Me.LblDocument.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument.Location = New System.Drawing.Point(81, 28)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(46, 28)
        Me.LblDocument.TabIndex = 2
        Me.LblDocument.Text = "ORDER"
        Me.LblDocument.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProvider
        '
        Me.LblProvider.AutoSize = True
        Me.LblProvider.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProvider.Location = New System.Drawing.Point(344, 0)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(63, 28)
        Me.LblProvider.TabIndex = 4
        Me.LblProvider.Text = "PROVIDER"
        Me.LblProvider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProviderValue
        '
        Me.LblProviderValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProviderValue.AutoSize = False
        Me.LblProviderValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProviderValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblProviderValue, 3)
        Me.LblProviderValue.Location = New System.Drawing.Point(414, 2)
        Me.LblProviderValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProviderValue.Name = "LblProviderValue"
        Me.LblProviderValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProviderValue.Size = New System.Drawing.Size(247, 24)
        Me.LblProviderValue.TabIndex = 16
        Me.LblProviderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnProvidersSupr)
        Me.Panel4.Controls.Add(Me.BtnProviders)
        Me.Panel4.Location = New System.Drawing.Point(667, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(33, 24)
        Me.Panel4.TabIndex = 37
        '
        'BtnProvidersSupr
        '
        Me.BtnProvidersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProvidersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProvidersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProvidersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProvidersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnProvidersSupr.Name = "BtnProvidersSupr"
        Me.BtnProvidersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnProvidersSupr.TabIndex = 34
        Me.BtnProvidersSupr.Text = "-"
        Me.BtnProvidersSupr.UseVisualStyleBackColor = True
        Me.BtnProvidersSupr.Visible = False
        '
        'BtnProviders
        '
        Me.BtnProviders.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProviders.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProviders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProviders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProviders.Location = New System.Drawing.Point(0, 0)
        Me.BtnProviders.Name = "BtnProviders"
        Me.BtnProviders.Size = New System.Drawing.Size(30, 24)
        Me.BtnProviders.TabIndex = 33
        Me.BtnProviders.Text = "..."
        Me.BtnProviders.UseVisualStyleBackColor = True
        '
        'TxtNote
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtNote, 2)
        Me.TxtNote.Location = New System.Drawing.Point(413, 59)
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.Size = New System.Drawing.Size(162, 20)
        Me.TxtNote.TabIndex = 3
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblNote.Location = New System.Drawing.Point(370, 56)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(37, 20)
        Me.LblNote.TabIndex = 38
        Me.LblNote.Text = "NOTE"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbInboundType
        '
        Me.CmbInboundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInboundType.DropDownWidth = 290
        Me.CmbInboundType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbInboundType.FormattingEnabled = True
        Me.CmbInboundType.Location = New System.Drawing.Point(133, 59)
        Me.CmbInboundType.Name = "CmbInboundType"
        Me.CmbInboundType.Size = New System.Drawing.Size(144, 21)
        Me.CmbInboundType.TabIndex = 39
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Bajo
        Me.CCLDatagridControl1.CCLOrdenamientoById = ""
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = True
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = False
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.PorCodigo
        Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Ventana
        Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.Ventana
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 0)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(889, 241)
        Me.CCLDatagridControl1.TabIndex = 7
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.AgregandoModificandoEliminando
        '
        'PanelHeader
        '
        Me.PanelHeader.Controls.Add(Me.Panel3)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(889, 139)
        Me.PanelHeader.TabIndex = 18
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnSearch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 107)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(889, 32)
        Me.Panel3.TabIndex = 5
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 241)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(889, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsUnfilled, Me.TlsEnabled})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(127, 48)
        '
        'TlsUnfilled
        '
        Me.TlsUnfilled.Name = "TlsUnfilled"
        Me.TlsUnfilled.Size = New System.Drawing.Size(126, 22)
        Me.TlsUnfilled.Text = "UNFILLED"
        '
        'TlsEnabled
        '
        Me.TlsEnabled.Name = "TlsEnabled"
        Me.TlsEnabled.Size = New System.Drawing.Size(126, 22)
        Me.TlsEnabled.Text = "ENABLED"
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.CCLDatagridControl1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip1)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 171)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(889, 263)
        Me.PanelDetail.TabIndex = 19
        '
        'QueryTibInboundOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(889, 458)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "QueryTibInboundOrdersForm_Mod"
        Me.Text = "QueryTibInboundOrdersForm"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelDetail.ResumeLayout(False)
        Me.PanelDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDocument As System.Windows.Forms.Label
    Friend WithEvents TxtDocument As System.Windows.Forms.TextBox
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents LblProvider As System.Windows.Forms.Label
    Friend WithEvents LblServiceDate As System.Windows.Forms.Label
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbStates As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblProviderValue As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnProvidersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnProviders As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents LblInboundType As System.Windows.Forms.Label
    Friend WithEvents CmbInboundType As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TlsUnfilled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsEnabled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoice As System.Windows.Forms.Label
    Friend WithEvents txtPurchaseOrder As System.Windows.Forms.TextBox
    Friend WithEvents lblPurchaseOrder As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PanelDetail As Panel
End Class
