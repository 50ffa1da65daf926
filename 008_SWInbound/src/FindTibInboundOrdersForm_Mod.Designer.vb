<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindTibInboundOrdersForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindTibInboundOrdersForm_Mod))
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelDetail = New System.Windows.Forms.Panel()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblServiceDate = New System.Windows.Forms.Label()
        Me.CmbStates = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.TxtServiceDate = New System.Windows.Forms.MaskedTextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.TxtDocument = New System.Windows.Forms.TextBox()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblProvider = New System.Windows.Forms.Label()
        Me.LblProviderValue = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnProvidersSupr = New System.Windows.Forms.Button()
        Me.BtnProviders = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelDetail.SuspendLayout
        Me.PanelHeader.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.Panel5.SuspendLayout
        Me.StatusStrip1.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.SuspendLayout
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'PanelDetail
        '
        Me.PanelDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.PanelDetail.Controls.Add(Me.CCLDatagridControl1)
        Me.PanelDetail.Controls.Add(Me.StatusStrip1)
        Me.PanelDetail.Controls.Add(Me.Panel4)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 210)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelDetail.Size = New System.Drawing.Size(794, 318)
        Me.PanelDetail.TabIndex = 25
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0,Long)
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = true
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = true
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = true
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.SoloConsulta
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = true
        Me.CCLDatagridControl1.CCLPermiteAgregar = true
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = false
        Me.CCLDatagridControl1.CCLPermiteEditar = true
        Me.CCLDatagridControl1.CCLPermiteEliminar = false
        Me.CCLDatagridControl1.CCLPermiteExportar = false
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = true
        Me.CCLDatagridControl1.CCLPermiteGrafico = false
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = true
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = true
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = true
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = false
        Me.CCLDatagridControl1.CCLSeleccionMultiple = true
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.AdicionColumnasAutomatica
        Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.GridModal
        Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.GridModal
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = true
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = true
        Me.CCLDatagridControl1.CeldaConError = false
        Me.CCLDatagridControl1.ConfimandoCambios = false
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(4, 4)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(786, 262)
        Me.CCLDatagridControl1.TabIndex = 34
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.Consultar
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(794, 210)
        Me.PanelHeader.TabIndex = 24
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 180)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(786, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(256, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = true
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(338, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 30)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancel.UseVisualStyleBackColor = true
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = true
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblTitle.Size = New System.Drawing.Size(43, 26)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 74!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblServiceDate, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbStates, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtServiceDate, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDocument, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDocument, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProvider, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProviderValue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 4, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(410, 115)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblServiceDate
        '
        Me.LblServiceDate.AutoSize = true
        Me.LblServiceDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblServiceDate.Location = New System.Drawing.Point(19, 84)
        Me.LblServiceDate.Name = "LblServiceDate"
        Me.LblServiceDate.Size = New System.Drawing.Size(88, 28)
        Me.LblServiceDate.TabIndex = 11
        Me.LblServiceDate.Text = "SERVICE_DATE"
        Me.LblServiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbStates
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbStates, 2)
        Me.CmbStates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStates.DropDownWidth = 130
        Me.CmbStates.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbStates.FormattingEnabled = true
        Me.CmbStates.Location = New System.Drawing.Point(277, 87)
        Me.CmbStates.Name = "CmbStates"
        Me.CmbStates.Size = New System.Drawing.Size(114, 21)
        Me.CmbStates.TabIndex = 3
        '
        'LblState
        '
        Me.LblState.AutoSize = true
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(229, 84)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 10
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtServiceDate
        '
        Me.TxtServiceDate.Location = New System.Drawing.Point(113, 87)
        Me.TxtServiceDate.Mask = "00/00/0000"
        Me.TxtServiceDate.Name = "TxtServiceDate"
        Me.TxtServiceDate.Size = New System.Drawing.Size(68, 20)
        Me.TxtServiceDate.TabIndex = 13
        Me.TxtServiceDate.ValidatingType = GetType(Date)
        '
        'TxtId
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtId, 2)
        Me.TxtId.Location = New System.Drawing.Point(113, 3)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(146, 20)
        Me.TxtId.TabIndex = 2
        '
        'TxtDocument
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDocument, 2)
        Me.TxtDocument.Location = New System.Drawing.Point(113, 29)
        Me.TxtDocument.Name = "TxtDocument"
        Me.TxtDocument.Size = New System.Drawing.Size(146, 20)
        Me.TxtDocument.TabIndex = 15
        '
        'LblDocument
        '
        Me.LblDocument.AutoSize = true
        Me.LblDocument.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDocument.Location = New System.Drawing.Point(61, 26)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(46, 30)
        Me.LblDocument.TabIndex = 12
        Me.LblDocument.Text = "ORDER"
        Me.LblDocument.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = true
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(89, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 26)
        Me.LblId.TabIndex = 16
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProvider
        '
        Me.LblProvider.AutoSize = true
        Me.LblProvider.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProvider.Location = New System.Drawing.Point(44, 56)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(63, 28)
        Me.LblProvider.TabIndex = 17
        Me.LblProvider.Text = "PROVIDER"
        Me.LblProvider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProviderValue
        '
        Me.LblProviderValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LblProviderValue.AutoSize = false
        Me.LblProviderValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.LblProviderValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblProviderValue, 3)
        Me.LblProviderValue.Location = New System.Drawing.Point(114, 58)
        Me.LblProviderValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProviderValue.Name = "LblProviderValue"
        Me.LblProviderValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProviderValue.Size = New System.Drawing.Size(241, 24)
        Me.LblProviderValue.TabIndex = 18
        Me.LblProviderValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnProvidersSupr)
        Me.Panel5.Controls.Add(Me.BtnProviders)
        Me.Panel5.Location = New System.Drawing.Point(361, 58)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(33, 24)
        Me.Panel5.TabIndex = 38
        '
        'BtnProvidersSupr
        '
        Me.BtnProvidersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProvidersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProvidersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProvidersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtnProvidersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnProvidersSupr.Name = "BtnProvidersSupr"
        Me.BtnProvidersSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnProvidersSupr.TabIndex = 34
        Me.BtnProvidersSupr.Text = "-"
        Me.BtnProvidersSupr.UseVisualStyleBackColor = true
        Me.BtnProvidersSupr.Visible = false
        '
        'BtnProviders
        '
        Me.BtnProviders.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProviders.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnProviders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProviders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtnProviders.Location = New System.Drawing.Point(0, 0)
        Me.BtnProviders.Name = "BtnProviders"
        Me.BtnProviders.Size = New System.Drawing.Size(30, 24)
        Me.BtnProviders.TabIndex = 33
        Me.BtnProviders.Text = "..."
        Me.BtnProviders.UseVisualStyleBackColor = true
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(4, 266)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(786, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.BtnSelect)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 288)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(786, 26)
        Me.Panel4.TabIndex = 6
        '
        'BtnSelect
        '
        Me.BtnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelect.Enabled = false
        Me.BtnSelect.Location = New System.Drawing.Point(708, 0)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(78, 26)
        Me.BtnSelect.TabIndex = 5
        Me.BtnSelect.Text = "SELECT"
        Me.BtnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelect.UseVisualStyleBackColor = true
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = true
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 528)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(794, 24)
        Me.Panel3.TabIndex = 23
        '
        'FindTibInboundOrdersForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 552)
        Me.ControlBox = false
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FindTibInboundOrdersForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FindTibInboundOrdersForm"
        Me.PanelDetail.ResumeLayout(false)
        Me.PanelDetail.PerformLayout
        Me.PanelHeader.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents CmbStates As System.Windows.Forms.ComboBox
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblServiceDate As System.Windows.Forms.Label
    Friend WithEvents LblDocument As System.Windows.Forms.Label
    Friend WithEvents TxtServiceDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDocument As System.Windows.Forms.TextBox
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents LblProvider As System.Windows.Forms.Label
    Friend WithEvents LblProviderValue As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnProvidersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnProviders As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
End Class
