<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingTaskReaderValidatingCasesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickingTaskReaderValidatingCasesForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtProcessId = New System.Windows.Forms.TextBox()
        Me.lblTskId = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PnlGroup = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.lvtasks = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TSK_NAME = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmbFunctionQty = New System.Windows.Forms.ComboBox()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblTotalCantidad = New System.Windows.Forms.Label()
        Me.pnlTeclado = New System.Windows.Forms.Panel()
        Me.btnMenos = New System.Windows.Forms.Button()
        Me.btnMult = New System.Windows.Forms.Button()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.btnIGUAL = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btnPUNTO = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btnMAS = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btnCE = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnFinalizarTarea = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.PnlGroup.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.pnlTeclado.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1013, 32)
        Me.Panel2.TabIndex = 24
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(155, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Lectura de Saldos"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 32)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtProcessId)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTskId)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1013, 453)
        Me.SplitContainer1.SplitterDistance = 49
        Me.SplitContainer1.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Proceso No:"
        '
        'TxtProcessId
        '
        Me.TxtProcessId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProcessId.Location = New System.Drawing.Point(125, 9)
        Me.TxtProcessId.Name = "TxtProcessId"
        Me.TxtProcessId.Size = New System.Drawing.Size(148, 26)
        Me.TxtProcessId.TabIndex = 0
        '
        'lblTskId
        '
        Me.lblTskId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTskId.ForeColor = System.Drawing.Color.Gray
        Me.lblTskId.Location = New System.Drawing.Point(125, 9)
        Me.lblTskId.Name = "lblTskId"
        Me.lblTskId.Size = New System.Drawing.Size(148, 26)
        Me.lblTskId.TabIndex = 5
        Me.lblTskId.Text = "Completo"
        Me.lblTskId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.PnlGroup)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.pnlTeclado)
        Me.SplitContainer2.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.SplitContainer2.Size = New System.Drawing.Size(1013, 400)
        Me.SplitContainer2.SplitterDistance = 762
        Me.SplitContainer2.TabIndex = 0
        '
        'PnlGroup
        '
        Me.PnlGroup.Controls.Add(Me.Panel8)
        Me.PnlGroup.Controls.Add(Me.PnlFooter)
        Me.PnlGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGroup.Location = New System.Drawing.Point(0, 0)
        Me.PnlGroup.Name = "PnlGroup"
        Me.PnlGroup.Size = New System.Drawing.Size(762, 400)
        Me.PnlGroup.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.Controls.Add(Me.SplitContainer3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(762, 338)
        Me.Panel8.TabIndex = 2
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lvtasks)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbFunctionQty)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.CCLDatagridControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(762, 338)
        Me.SplitContainer3.SplitterDistance = 156
        Me.SplitContainer3.TabIndex = 0
        '
        'lvtasks
        '
        Me.lvtasks.CheckBoxes = True
        Me.lvtasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.TSK_NAME})
        Me.lvtasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtasks.Location = New System.Drawing.Point(0, 21)
        Me.lvtasks.Name = "lvtasks"
        Me.lvtasks.OwnerDraw = True
        Me.lvtasks.Size = New System.Drawing.Size(156, 317)
        Me.lvtasks.TabIndex = 1
        Me.lvtasks.UseCompatibleStateImageBehavior = False
        Me.lvtasks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 33
        '
        'TSK_NAME
        '
        Me.TSK_NAME.Text = "Tarea"
        Me.TSK_NAME.Width = 180
        '
        'cmbFunctionQty
        '
        Me.cmbFunctionQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbFunctionQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFunctionQty.FormattingEnabled = True
        Me.cmbFunctionQty.Location = New System.Drawing.Point(0, 0)
        Me.cmbFunctionQty.Name = "cmbFunctionQty"
        Me.cmbFunctionQty.Size = New System.Drawing.Size(156, 21)
        Me.cmbFunctionQty.TabIndex = 0
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.White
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
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = CType(1, TorreVo.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = False
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = False
        Me.CCLDatagridControl1.CCLPermiteExportar = False
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = False
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = True
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = CType(1, TorreVo.CCLDatagridControl.TipoAdicionColumnas)
        Me.CCLDatagridControl1.CCLTipoDeAdicion = CType(3, TorreVo.CCLDatagridControl.TipoAdicion)
        Me.CCLDatagridControl1.CCLTipoDeEdicion = CType(3, TorreVo.CCLDatagridControl.TipoEdicion)
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Reestablecer"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 0)
        Me.CCLDatagridControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(602, 338)
        Me.CCLDatagridControl1.TabIndex = 9
        Me.CCLDatagridControl1.TipoModificacionActual = CType(3, TorreVo.CCLDatagridControl.TipoDeModificacionActual)
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.ProgressBar1)
        Me.PnlFooter.Controls.Add(Me.lblTotalCantidad)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 338)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(762, 62)
        Me.PnlFooter.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(756, 23)
        Me.ProgressBar1.TabIndex = 8
        '
        'lblTotalCantidad
        '
        Me.lblTotalCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCantidad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotalCantidad.Location = New System.Drawing.Point(-2, 5)
        Me.lblTotalCantidad.Name = "lblTotalCantidad"
        Me.lblTotalCantidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalCantidad.Size = New System.Drawing.Size(761, 29)
        Me.lblTotalCantidad.TabIndex = 5
        Me.lblTotalCantidad.Text = "120258555"
        Me.lblTotalCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTeclado
        '
        Me.pnlTeclado.Controls.Add(Me.btnMenos)
        Me.pnlTeclado.Controls.Add(Me.btnMult)
        Me.pnlTeclado.Controls.Add(Me.TxtCantidad)
        Me.pnlTeclado.Controls.Add(Me.btnIGUAL)
        Me.pnlTeclado.Controls.Add(Me.btn0)
        Me.pnlTeclado.Controls.Add(Me.btnPUNTO)
        Me.pnlTeclado.Controls.Add(Me.btn1)
        Me.pnlTeclado.Controls.Add(Me.btn2)
        Me.pnlTeclado.Controls.Add(Me.btn3)
        Me.pnlTeclado.Controls.Add(Me.btn4)
        Me.pnlTeclado.Controls.Add(Me.btn5)
        Me.pnlTeclado.Controls.Add(Me.btn6)
        Me.pnlTeclado.Controls.Add(Me.btnMAS)
        Me.pnlTeclado.Controls.Add(Me.btn7)
        Me.pnlTeclado.Controls.Add(Me.btn8)
        Me.pnlTeclado.Controls.Add(Me.btn9)
        Me.pnlTeclado.Controls.Add(Me.btnCE)
        Me.pnlTeclado.Controls.Add(Me.Panel4)
        Me.pnlTeclado.Controls.Add(Me.Panel6)
        Me.pnlTeclado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTeclado.Location = New System.Drawing.Point(10, 10)
        Me.pnlTeclado.Name = "pnlTeclado"
        Me.pnlTeclado.Size = New System.Drawing.Size(227, 362)
        Me.pnlTeclado.TabIndex = 2
        '
        'btnMenos
        '
        Me.btnMenos.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenos.Location = New System.Drawing.Point(117, 47)
        Me.btnMenos.Name = "btnMenos"
        Me.btnMenos.Size = New System.Drawing.Size(50, 40)
        Me.btnMenos.TabIndex = 20
        Me.btnMenos.Text = "-"
        Me.btnMenos.UseVisualStyleBackColor = True
        '
        'btnMult
        '
        Me.btnMult.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMult.Location = New System.Drawing.Point(173, 47)
        Me.btnMult.Name = "btnMult"
        Me.btnMult.Size = New System.Drawing.Size(50, 40)
        Me.btnMult.TabIndex = 19
        Me.btnMult.Text = "x"
        Me.btnMult.UseVisualStyleBackColor = True
        '
        'TxtCantidad
        '
        Me.TxtCantidad.BackColor = System.Drawing.Color.GreenYellow
        Me.TxtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.Location = New System.Drawing.Point(5, 8)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtCantidad.Size = New System.Drawing.Size(216, 35)
        Me.TxtCantidad.TabIndex = 3
        Me.TxtCantidad.Text = "9235"
        Me.TxtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnIGUAL
        '
        Me.btnIGUAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIGUAL.Location = New System.Drawing.Point(173, 185)
        Me.btnIGUAL.Name = "btnIGUAL"
        Me.btnIGUAL.Size = New System.Drawing.Size(50, 86)
        Me.btnIGUAL.TabIndex = 18
        Me.btnIGUAL.Text = "="
        Me.btnIGUAL.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Location = New System.Drawing.Point(5, 231)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(106, 40)
        Me.btn0.TabIndex = 17
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnPUNTO
        '
        Me.btnPUNTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPUNTO.Location = New System.Drawing.Point(117, 231)
        Me.btnPUNTO.Name = "btnPUNTO"
        Me.btnPUNTO.Size = New System.Drawing.Size(50, 40)
        Me.btnPUNTO.TabIndex = 15
        Me.btnPUNTO.Text = "."
        Me.btnPUNTO.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(5, 185)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(50, 40)
        Me.btn1.TabIndex = 14
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(61, 185)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(50, 40)
        Me.btn2.TabIndex = 13
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(117, 185)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(50, 40)
        Me.btn3.TabIndex = 12
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(5, 139)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(50, 40)
        Me.btn4.TabIndex = 10
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(61, 139)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(50, 40)
        Me.btn5.TabIndex = 9
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(117, 139)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(50, 40)
        Me.btn6.TabIndex = 8
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btnMAS
        '
        Me.btnMAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMAS.Location = New System.Drawing.Point(173, 93)
        Me.btnMAS.Name = "btnMAS"
        Me.btnMAS.Size = New System.Drawing.Size(50, 86)
        Me.btnMAS.TabIndex = 7
        Me.btnMAS.Text = "+"
        Me.btnMAS.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Location = New System.Drawing.Point(5, 93)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(50, 40)
        Me.btn7.TabIndex = 6
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(61, 93)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(50, 40)
        Me.btn8.TabIndex = 5
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(117, 93)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(50, 40)
        Me.btn9.TabIndex = 4
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btnCE
        '
        Me.btnCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCE.Location = New System.Drawing.Point(5, 47)
        Me.btnCE.Name = "btnCE"
        Me.btnCE.Size = New System.Drawing.Size(106, 40)
        Me.btnCE.TabIndex = 3
        Me.btnCE.Text = "CE"
        Me.btnCE.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TxtSku)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 274)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(227, 46)
        Me.Panel4.TabIndex = 2
        '
        'TxtSku
        '
        Me.TxtSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSku.Location = New System.Drawing.Point(5, 11)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(162, 29)
        Me.TxtSku.TabIndex = 2
        Me.TxtSku.Text = "77095238765414"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(171, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 43)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnFinalizarTarea)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 320)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(227, 42)
        Me.Panel6.TabIndex = 1
        '
        'btnFinalizarTarea
        '
        Me.btnFinalizarTarea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFinalizarTarea.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarTarea.Location = New System.Drawing.Point(5, 5)
        Me.btnFinalizarTarea.Name = "btnFinalizarTarea"
        Me.btnFinalizarTarea.Size = New System.Drawing.Size(217, 32)
        Me.btnFinalizarTarea.TabIndex = 0
        Me.btnFinalizarTarea.Text = "Finalizar Tarea"
        Me.btnFinalizarTarea.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 36000
        '
        'PickingTaskReaderValidatingCasesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 485)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.KeyPreview = True
        Me.Name = "PickingTaskReaderValidatingCasesForm"
        Me.Text = "PickingTaskReaderForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.PnlGroup.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.pnlTeclado.ResumeLayout(False)
        Me.pnlTeclado.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents TxtProcessId As Windows.Forms.TextBox
    Friend WithEvents pnlTeclado As Windows.Forms.Panel
    Friend WithEvents PnlGroup As Windows.Forms.Panel
    Friend WithEvents PnlFooter As Windows.Forms.Panel
    Friend WithEvents Panel4 As Windows.Forms.Panel
    Friend WithEvents TxtSku As Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents Panel6 As Windows.Forms.Panel
    Friend WithEvents btnFinalizarTarea As Windows.Forms.Button
    Friend WithEvents btnCE As Windows.Forms.Button
    Friend WithEvents btnMAS As Windows.Forms.Button
    Friend WithEvents btn7 As Windows.Forms.Button
    Friend WithEvents btn8 As Windows.Forms.Button
    Friend WithEvents btn9 As Windows.Forms.Button
    Friend WithEvents btnIGUAL As Windows.Forms.Button
    Friend WithEvents btn0 As Windows.Forms.Button
    Friend WithEvents btnPUNTO As Windows.Forms.Button
    Friend WithEvents btn1 As Windows.Forms.Button
    Friend WithEvents btn2 As Windows.Forms.Button
    Friend WithEvents btn3 As Windows.Forms.Button
    Friend WithEvents btn4 As Windows.Forms.Button
    Friend WithEvents btn5 As Windows.Forms.Button
    Friend WithEvents btn6 As Windows.Forms.Button
    Friend WithEvents TxtCantidad As Windows.Forms.TextBox
    Friend WithEvents lblTotalCantidad As Windows.Forms.Label
    Friend WithEvents Panel8 As Windows.Forms.Panel
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
    Friend WithEvents lblTskId As Windows.Forms.Label
    Friend WithEvents btnMenos As Windows.Forms.Button
    Friend WithEvents btnMult As Windows.Forms.Button
    Friend WithEvents Timer1 As Windows.Forms.Timer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents cmbFunctionQty As ComboBox
    Friend WithEvents lvtasks As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents TSK_NAME As ColumnHeader
End Class
