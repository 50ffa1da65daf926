<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTobStrategiesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTobStrategiesForm))
        Me.GrpStrategy = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.ChkState = New System.Windows.Forms.CheckBox()
        Me.LblDefault = New System.Windows.Forms.Label()
        Me.ChkDefault = New System.Windows.Forms.CheckBox()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpRules = New System.Windows.Forms.GroupBox()
        Me.CCLDatagridControl = New TorreVo.CCLDatagridControl()
        Me.GrpStrategy.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpRules.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpStrategy
        '
        Me.GrpStrategy.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpStrategy.Location = New System.Drawing.Point(11, 44)
        Me.GrpStrategy.Name = "GrpStrategy"
        Me.GrpStrategy.Size = New System.Drawing.Size(688, 142)
        Me.GrpStrategy.TabIndex = 0
        Me.GrpStrategy.TabStop = False
        Me.GrpStrategy.Text = "Strategy"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkState, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDefault, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkDefault, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(664, 117)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TxtName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtName, 3)
        Me.TxtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtName.Location = New System.Drawing.Point(143, 3)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(494, 20)
        Me.TxtName.TabIndex = 0
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Location = New System.Drawing.Point(3, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(134, 27)
        Me.LblName.TabIndex = 10
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 3)
        Me.TxtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescription.Location = New System.Drawing.Point(143, 57)
        Me.TxtDescription.MaxLength = 128
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TableLayoutPanel1.SetRowSpan(Me.TxtDescription, 2)
        Me.TxtDescription.Size = New System.Drawing.Size(494, 48)
        Me.TxtDescription.TabIndex = 3
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescription.Location = New System.Drawing.Point(3, 54)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(134, 27)
        Me.LblDescription.TabIndex = 11
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblState.Location = New System.Drawing.Point(3, 27)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(134, 27)
        Me.LblState.TabIndex = 41
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkState
        '
        Me.ChkState.AutoSize = True
        Me.ChkState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkState.Location = New System.Drawing.Point(143, 30)
        Me.ChkState.Name = "ChkState"
        Me.ChkState.Size = New System.Drawing.Size(174, 21)
        Me.ChkState.TabIndex = 1
        Me.ChkState.UseVisualStyleBackColor = True
        '
        'LblDefault
        '
        Me.LblDefault.AutoSize = True
        Me.LblDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDefault.Location = New System.Drawing.Point(323, 27)
        Me.LblDefault.Name = "LblDefault"
        Me.LblDefault.Size = New System.Drawing.Size(134, 27)
        Me.LblDefault.TabIndex = 42
        Me.LblDefault.Text = "DEFAULT"
        Me.LblDefault.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkDefault
        '
        Me.ChkDefault.AutoSize = True
        Me.ChkDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkDefault.Location = New System.Drawing.Point(463, 30)
        Me.ChkDefault.Name = "ChkDefault"
        Me.ChkDefault.Size = New System.Drawing.Size(174, 21)
        Me.ChkDefault.TabIndex = 2
        Me.ChkDefault.UseVisualStyleBackColor = True
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(709, 38)
        Me.PnlHeader.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(709, 32)
        Me.Panel2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(409, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(131, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(218, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 1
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 392)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(709, 24)
        Me.Panel3.TabIndex = 23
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
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.GrpRules)
        Me.PnlBody.Controls.Add(Me.GrpStrategy)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(709, 416)
        Me.PnlBody.TabIndex = 25
        '
        'GrpRules
        '
        Me.GrpRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpRules.Controls.Add(Me.CCLDatagridControl)
        Me.GrpRules.Location = New System.Drawing.Point(11, 192)
        Me.GrpRules.Name = "GrpRules"
        Me.GrpRules.Size = New System.Drawing.Size(688, 194)
        Me.GrpRules.TabIndex = 0
        Me.GrpRules.TabStop = False
        Me.GrpRules.Text = "Rules"
        '
        'CCLDatagridControl
        '
        Me.CCLDatagridControl.BackColor = System.Drawing.Color.White
        Me.CCLDatagridControl.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl.CeldaConError = False
        Me.CCLDatagridControl.ConfimandoCambios = False
        Me.CCLDatagridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl.Filtro = "True"
        Me.CCLDatagridControl.Location = New System.Drawing.Point(3, 16)
        Me.CCLDatagridControl.MensajeError = ""
        Me.CCLDatagridControl.Name = "CCLDatagridControl"
        Me.CCLDatagridControl.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl.CCLContexto = Nothing
        Me.CCLDatagridControl.CCLEditarConDobleClic = True
        Me.CCLDatagridControl.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Automatico
        Me.CCLDatagridControl.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl.CCLPanelEncabezadoVisible = False
        Me.CCLDatagridControl.CCLPermiteAgregar = True
        Me.CCLDatagridControl.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl.CCLPermiteEditar = True
        Me.CCLDatagridControl.CCLPermiteEliminar = True
        Me.CCLDatagridControl.CCLPermiteExportar = True
        Me.CCLDatagridControl.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl.CCLPermiteGrafico = True
        Me.CCLDatagridControl.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl.CCLSeleccionMultiple = False
        Me.CCLDatagridControl.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.MenuContextual
        Me.CCLDatagridControl.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.DesdeGrilla
        Me.CCLDatagridControl.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.Grilla
        Me.CCLDatagridControl.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CCLDatagridControl.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl.CCLTituloVer = "Ver"
        Me.CCLDatagridControl.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl.Size = New System.Drawing.Size(682, 175)
        Me.CCLDatagridControl.TabIndex = 7
        Me.CCLDatagridControl.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.Celda
        '
        'CreateEditTobStrategiesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(709, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Name = "CreateEditTobStrategiesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CreateEditTmtStrategiesForm"
        Me.GrpStrategy.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpRules.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpStrategy As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TxtName As TextBox
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents PnlBody As Panel
    Friend WithEvents LblState As Label
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents LblName As Label
    Friend WithEvents LblDescription As Label
    Friend WithEvents ChkState As CheckBox
    Friend WithEvents LblDefault As Label
    Friend WithEvents ChkDefault As CheckBox
    Friend WithEvents GrpRules As GroupBox
    Friend WithEvents CCLDatagridControl As TorreVo.CCLDatagridControl
End Class
