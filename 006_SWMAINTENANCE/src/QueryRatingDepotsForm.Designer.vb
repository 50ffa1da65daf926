<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryRatingDepotsForm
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryRatingDepotsForm))
		Me.PanelDetail = New System.Windows.Forms.Panel()
		Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
		Me.PanelHeader = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.BtnSearch = New System.Windows.Forms.Button()
		Me.GrpSearch = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.DtpDateTo = New System.Windows.Forms.DateTimePicker()
		Me.LblScale = New System.Windows.Forms.Label()
		Me.CmbScale = New System.Windows.Forms.ComboBox()
		Me.DtpDateFrom = New System.Windows.Forms.DateTimePicker()
		Me.LblDateFrom = New System.Windows.Forms.Label()
		Me.LblDateTo = New System.Windows.Forms.Label()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.LblTitle = New System.Windows.Forms.Label()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.LblPathMenu = New System.Windows.Forms.Label()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.PanelDetail.SuspendLayout()
		Me.PanelHeader.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.GrpSearch.SuspendLayout()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.StatusStrip1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.SuspendLayout()
		'
		'PanelDetail
		'
		Me.PanelDetail.BackColor = System.Drawing.Color.Transparent
		Me.PanelDetail.Controls.Add(Me.CCLDatagridControl1)
		Me.PanelDetail.Controls.Add(Me.StatusStrip1)
		Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelDetail.Location = New System.Drawing.Point(0, 153)
		Me.PanelDetail.Name = "PanelDetail"
		Me.PanelDetail.Padding = New System.Windows.Forms.Padding(4)
		Me.PanelDetail.Size = New System.Drawing.Size(784, 239)
		Me.PanelDetail.TabIndex = 31
		'
		'CCLDatagridControl1
		'
		Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
		Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
		Me.CCLDatagridControl1.CeldaConError = False
		Me.CCLDatagridControl1.ConfimandoCambios = False
		Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CCLDatagridControl1.Filtro = "True"
		Me.CCLDatagridControl1.Location = New System.Drawing.Point(4, 4)
		Me.CCLDatagridControl1.MensajeError = ""
		Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
		Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
		Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
		Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
		Me.CCLDatagridControl1.CCLContexto = Nothing
		Me.CCLDatagridControl1.CCLEditarConDobleClic = True
		Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Pagineo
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
		Me.CCLDatagridControl1.CCLSeleccionMultiple = False
		Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Ninguna
		Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Formulario
		Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.EditarEnFormulario
		Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
		Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
		Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
		Me.CCLDatagridControl1.CCLTituloVer = "Ver"
		Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
		Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
		Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
		Me.CCLDatagridControl1.Size = New System.Drawing.Size(776, 209)
		Me.CCLDatagridControl1.TabIndex = 5
		Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.Grilla
		'
		'PanelHeader
		'
		Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
		Me.PanelHeader.Controls.Add(Me.Panel1)
		Me.PanelHeader.Controls.Add(Me.GrpSearch)
		Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
		Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
		Me.PanelHeader.Name = "PanelHeader"
		Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
		Me.PanelHeader.Size = New System.Drawing.Size(784, 121)
		Me.PanelHeader.TabIndex = 29
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.BtnSearch)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(4, 89)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(776, 32)
		Me.Panel1.TabIndex = 1
		'
		'BtnSearch
		'
		Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
		Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
		Me.BtnSearch.Location = New System.Drawing.Point(694, 0)
		Me.BtnSearch.Name = "BtnSearch"
		Me.BtnSearch.Size = New System.Drawing.Size(82, 32)
		Me.BtnSearch.TabIndex = 1
		Me.BtnSearch.Text = "SEARCH"
		Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.BtnSearch.UseVisualStyleBackColor = True
		'
		'GrpSearch
		'
		Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
		Me.GrpSearch.Location = New System.Drawing.Point(15, 3)
		Me.GrpSearch.Name = "GrpSearch"
		Me.GrpSearch.Size = New System.Drawing.Size(729, 81)
		Me.GrpSearch.TabIndex = 0
		Me.GrpSearch.TabStop = False
		Me.GrpSearch.Text = "GroupBox1"
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.ColumnCount = 5
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.DtpDateTo, 3, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.LblScale, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.CmbScale, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.DtpDateFrom, 1, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.LblDateFrom, 0, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.LblDateTo, 2, 1)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 3
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(722, 56)
		Me.TableLayoutPanel1.TabIndex = 46
		'
		'DtpDateTo
		'
		Me.DtpDateTo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DtpDateTo.Location = New System.Drawing.Point(463, 27)
		Me.DtpDateTo.Name = "DtpDateTo"
		Me.DtpDateTo.Size = New System.Drawing.Size(174, 20)
		Me.DtpDateTo.TabIndex = 2
		'
		'LblScale
		'
		Me.LblScale.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblScale.Location = New System.Drawing.Point(3, 0)
		Me.LblScale.Name = "LblScale"
		Me.LblScale.Size = New System.Drawing.Size(134, 24)
		Me.LblScale.TabIndex = 0
		Me.LblScale.Text = "Tarea"
		Me.LblScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'CmbScale
		'
		Me.CmbScale.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbScale.FormattingEnabled = True
		Me.CmbScale.Location = New System.Drawing.Point(143, 3)
		Me.CmbScale.Name = "CmbScale"
		Me.CmbScale.Size = New System.Drawing.Size(174, 21)
		Me.CmbScale.TabIndex = 0
		'
		'DtpDateFrom
		'
		Me.DtpDateFrom.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DtpDateFrom.Location = New System.Drawing.Point(143, 27)
		Me.DtpDateFrom.Name = "DtpDateFrom"
		Me.DtpDateFrom.Size = New System.Drawing.Size(174, 20)
		Me.DtpDateFrom.TabIndex = 1
		'
		'LblDateFrom
		'
		Me.LblDateFrom.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDateFrom.Location = New System.Drawing.Point(3, 24)
		Me.LblDateFrom.Name = "LblDateFrom"
		Me.LblDateFrom.Size = New System.Drawing.Size(134, 24)
		Me.LblDateFrom.TabIndex = 2
		Me.LblDateFrom.Text = "Vigencia"
		Me.LblDateFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblDateTo
		'
		Me.LblDateTo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDateTo.Location = New System.Drawing.Point(323, 24)
		Me.LblDateTo.Name = "LblDateTo"
		Me.LblDateTo.Size = New System.Drawing.Size(134, 24)
		Me.LblDateTo.TabIndex = 4
		Me.LblDateTo.Text = "Vigencia"
		Me.LblDateTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'StatusStrip1
		'
		Me.StatusStrip1.BackColor = System.Drawing.Color.White
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
		Me.StatusStrip1.Location = New System.Drawing.Point(4, 213)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(776, 22)
		Me.StatusStrip1.TabIndex = 4
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'TlsDgvCount
		'
		Me.TlsDgvCount.Name = "TlsDgvCount"
		Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
		Me.TlsDgvCount.Text = "Listo"
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.LblTitle)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(784, 32)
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
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.LblPathMenu)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel3.Location = New System.Drawing.Point(0, 392)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(784, 24)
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
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
		'
		'QueryRatingDepotsForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(784, 416)
		Me.Controls.Add(Me.PanelDetail)
		Me.Controls.Add(Me.PanelHeader)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Panel3)
		Me.Name = "QueryRatingDepotsForm"
		Me.Text = "QueryRatingDepotsForm"
		Me.PanelDetail.ResumeLayout(False)
		Me.PanelDetail.PerformLayout()
		Me.PanelHeader.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.GrpSearch.ResumeLayout(False)
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents PanelDetail As Panel
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TlsDgvCount As ToolStripStatusLabel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents GrpSearch As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents DtpDateTo As DateTimePicker
    Friend WithEvents LblScale As Label
    Friend WithEvents CmbScale As ComboBox
    Friend WithEvents DtpDateFrom As DateTimePicker
    Friend WithEvents LblDateFrom As Label
    Friend WithEvents LblDateTo As Label
    Friend WithEvents BtnSearch As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Panel1 As Panel
End Class
