<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryExpnMarginCstItemsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryExpnMarginCstItemsForm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.GrpProductSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtProduct = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.GrpClientSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCustomer = New System.Windows.Forms.TextBox()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GrpProductSearch.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GrpClientSearch.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 379)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvCount.Text = "Listo"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 401)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(784, 24)
        Me.Panel3.TabIndex = 31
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
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.GrpProductSearch)
        Me.PanelHeader.Controls.Add(Me.GrpClientSearch)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(784, 192)
        Me.PanelHeader.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 32)
        Me.Panel1.TabIndex = 2
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(694, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 32)
        Me.BtnSearch.TabIndex = 0
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'GrpProductSearch
        '
        Me.GrpProductSearch.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpProductSearch.Location = New System.Drawing.Point(23, 81)
        Me.GrpProductSearch.Name = "GrpProductSearch"
        Me.GrpProductSearch.Size = New System.Drawing.Size(745, 73)
        Me.GrpProductSearch.TabIndex = 1
        Me.GrpProductSearch.TabStop = False
        Me.GrpProductSearch.Text = "Product"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtProduct, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(11, 22)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(722, 51)
        Me.TableLayoutPanel2.TabIndex = 48
        '
        'TxtProduct
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtProduct, 3)
        Me.TxtProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProduct.Location = New System.Drawing.Point(143, 27)
        Me.TxtProduct.Name = "TxtProduct"
        Me.TxtProduct.ReadOnly = True
        Me.TxtProduct.Size = New System.Drawing.Size(494, 20)
        Me.TxtProduct.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtSku)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(143, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(174, 18)
        Me.Panel5.TabIndex = 31
        '
        'TxtSku
        '
        Me.TxtSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSku.Location = New System.Drawing.Point(0, 0)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.ReadOnly = True
        Me.TxtSku.Size = New System.Drawing.Size(143, 20)
        Me.TxtSku.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Location = New System.Drawing.Point(143, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 18)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSku.Location = New System.Drawing.Point(3, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(134, 24)
        Me.LblSku.TabIndex = 30
        Me.LblSku.Text = "Sku:"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Location = New System.Drawing.Point(3, 24)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(134, 24)
        Me.LblName.TabIndex = 15
        Me.LblName.Text = "Name:"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpClientSearch
        '
        Me.GrpClientSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpClientSearch.Location = New System.Drawing.Point(24, 4)
        Me.GrpClientSearch.Name = "GrpClientSearch"
        Me.GrpClientSearch.Size = New System.Drawing.Size(745, 73)
        Me.GrpClientSearch.TabIndex = 0
        Me.GrpClientSearch.TabStop = False
        Me.GrpClientSearch.Text = "Client"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCustomer, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomer, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(722, 62)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'TxtCustomer
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtCustomer, 3)
        Me.TxtCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCustomer.Location = New System.Drawing.Point(143, 31)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.ReadOnly = True
        Me.TxtCustomer.Size = New System.Drawing.Size(494, 20)
        Me.TxtCustomer.TabIndex = 3
        '
        'LblId
        '
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblId.Location = New System.Drawing.Point(3, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(134, 28)
        Me.LblId.TabIndex = 30
        Me.LblId.Text = "id"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomer
        '
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCustomer.Location = New System.Drawing.Point(3, 28)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(134, 22)
        Me.LblCustomer.TabIndex = 15
        Me.LblCustomer.Text = "Name:"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TxtId)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(143, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(174, 22)
        Me.Panel4.TabIndex = 31
        '
        'TxtId
        '
        Me.TxtId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtId.Location = New System.Drawing.Point(0, 0)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.ReadOnly = True
        Me.TxtId.Size = New System.Drawing.Size(143, 20)
        Me.TxtId.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Location = New System.Drawing.Point(143, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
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
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 224)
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
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Tabla_Lista_De_Objetos_BD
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
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Todas
        Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Formulario
        Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.Formulario
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(784, 155)
        Me.CCLDatagridControl1.TabIndex = 32
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.Manual
        '
        'QueryExpnMarginCstItemsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 425)
        Me.Controls.Add(Me.CCLDatagridControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "QueryExpnMarginCstItemsForm"
        Me.Text = "ExpnMarginCstItems"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GrpProductSearch.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GrpClientSearch.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents GrpClientSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents TxtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents GrpProductSearch As System.Windows.Forms.GroupBox
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents TxtProduct As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
