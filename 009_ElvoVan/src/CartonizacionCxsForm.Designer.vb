<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CartonizacionCxsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartonizacionCxsForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.lblNumeroProceso = New System.Windows.Forms.Label()
        Me.lblProcesoNo = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDocumentos = New System.Windows.Forms.TabPage()
        Me.tpFacturas = New System.Windows.Forms.TabPage()
        Me.CCLDatagridControlFacturas = New TorreVo.CCLDatagridControl()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDocumentos.SuspendLayout()
        Me.tpFacturas.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(814, 32)
        Me.Panel2.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(514, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 5
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(218, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 13
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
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
        'PnlFooter
        '
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 592)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(814, 24)
        Me.PnlFooter.TabIndex = 24
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "LogOn.ico")
        Me.ImageList1.Images.SetKeyName(1, "LogOff.ico")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "InLine.png")
        Me.ImageList2.Images.SetKeyName(1, "OffLine.png")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CCLDatagridControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(798, 499)
        Me.Panel3.TabIndex = 25
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.White
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 0)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.CACHE_MEMORIA
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = False
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = False
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = False
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLSeleccionMultiple = True
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.ColumnasPredeterminadas
        Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.SOLO_EN_MENU_SUPERIOR
        Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.EN_MENU_SUPERIOR
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(798, 499)
        Me.CCLDatagridControl1.TabIndex = 6
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.SinModificar
        '
        'lblNumeroProceso
        '
        Me.lblNumeroProceso.AutoSize = True
        Me.lblNumeroProceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroProceso.Location = New System.Drawing.Point(5, 40)
        Me.lblNumeroProceso.Name = "lblNumeroProceso"
        Me.lblNumeroProceso.Size = New System.Drawing.Size(77, 13)
        Me.lblNumeroProceso.TabIndex = 26
        Me.lblNumeroProceso.Text = "Proceso No:"
        '
        'lblProcesoNo
        '
        Me.lblProcesoNo.AutoSize = True
        Me.lblProcesoNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcesoNo.Location = New System.Drawing.Point(84, 40)
        Me.lblProcesoNo.Name = "lblProcesoNo"
        Me.lblProcesoNo.Size = New System.Drawing.Size(28, 13)
        Me.lblProcesoNo.TabIndex = 27
        Me.lblProcesoNo.Text = "234"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpDocumentos)
        Me.TabControl1.Controls.Add(Me.tpFacturas)
        Me.TabControl1.Location = New System.Drawing.Point(0, 59)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(812, 531)
        Me.TabControl1.TabIndex = 28
        '
        'tpDocumentos
        '
        Me.tpDocumentos.Controls.Add(Me.Panel3)
        Me.tpDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.tpDocumentos.Name = "tpDocumentos"
        Me.tpDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocumentos.Size = New System.Drawing.Size(804, 505)
        Me.tpDocumentos.TabIndex = 0
        Me.tpDocumentos.Text = "Documentos"
        Me.tpDocumentos.UseVisualStyleBackColor = True
        '
        'tpFacturas
        '
        Me.tpFacturas.Controls.Add(Me.CCLDatagridControlFacturas)
        Me.tpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.tpFacturas.Name = "tpFacturas"
        Me.tpFacturas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFacturas.Size = New System.Drawing.Size(804, 505)
        Me.tpFacturas.TabIndex = 1
        Me.tpFacturas.Text = "Facturas"
        Me.tpFacturas.UseVisualStyleBackColor = True
        '
        'CCLDatagridControlFacturas
        '
        Me.CCLDatagridControlFacturas.BackColor = System.Drawing.Color.White
        Me.CCLDatagridControlFacturas.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControlFacturas.CeldaConError = False
        Me.CCLDatagridControlFacturas.ConfimandoCambios = False
        Me.CCLDatagridControlFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControlFacturas.Filtro = "True"
        Me.CCLDatagridControlFacturas.Location = New System.Drawing.Point(3, 3)
        Me.CCLDatagridControlFacturas.MensajeError = ""
        Me.CCLDatagridControlFacturas.Name = "CCLDatagridControlFacturas"
        Me.CCLDatagridControlFacturas.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControlFacturas.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControlFacturas.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControlFacturas.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControlFacturas.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControlFacturas.CCLContexto = Nothing
        Me.CCLDatagridControlFacturas.CCLEditarConDobleClic = True
        Me.CCLDatagridControlFacturas.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControlFacturas.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.CACHE_MEMORIA
        Me.CCLDatagridControlFacturas.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControlFacturas.CCLPanelEncabezadoVisible = False
        Me.CCLDatagridControlFacturas.CCLPermiteAgregar = True
        Me.CCLDatagridControlFacturas.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControlFacturas.CCLPermiteEditar = True
        Me.CCLDatagridControlFacturas.CCLPermiteEliminar = False
        Me.CCLDatagridControlFacturas.CCLPermiteExportar = False
        Me.CCLDatagridControlFacturas.CCLPermiteExportarExcel = True
        Me.CCLDatagridControlFacturas.CCLPermiteGrafico = False
        Me.CCLDatagridControlFacturas.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControlFacturas.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControlFacturas.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControlFacturas.CCLSeleccionMultiple = True
        Me.CCLDatagridControlFacturas.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.ColumnasPredeterminadas
        Me.CCLDatagridControlFacturas.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.SOLO_EN_MENU_SUPERIOR
        Me.CCLDatagridControlFacturas.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.EN_MENU_SUPERIOR
        Me.CCLDatagridControlFacturas.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControlFacturas.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControlFacturas.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControlFacturas.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControlFacturas.CCLTituloVer = "Ver"
        Me.CCLDatagridControlFacturas.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControlFacturas.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControlFacturas.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControlFacturas.Size = New System.Drawing.Size(798, 499)
        Me.CCLDatagridControlFacturas.TabIndex = 7
        Me.CCLDatagridControlFacturas.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.SinModificar
        '
        'CartonizacionCxsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(814, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNumeroProceso)
        Me.Controls.Add(Me.lblProcesoNo)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CartonizacionCxsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ManageTaskByProcessForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpDocumentos.ResumeLayout(False)
        Me.tpFacturas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents lblNumeroProceso As System.Windows.Forms.Label
    Friend WithEvents lblProcesoNo As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpDocumentos As System.Windows.Forms.TabPage
    Friend WithEvents tpFacturas As System.Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlFacturas As TorreVo.CCLDatagridControl
End Class
