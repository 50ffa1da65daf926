<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTmtTerminalsForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryTmtTerminalsForm_Mod))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPlantValue = New System.Windows.Forms.Label()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnPlantsSupr = New System.Windows.Forms.Button()
        Me.BtnPlants = New System.Windows.Forms.Button()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblTerminalType = New System.Windows.Forms.Label()
        Me.CmbTerminalType = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 438)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(884, 24)
        Me.Panel3.TabIndex = 17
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(884, 32)
        Me.Panel2.TabIndex = 19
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
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpSearch)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(884, 134)
        Me.PanelHeader.TabIndex = 20
        '
        'GrpSearch
        '
        Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpSearch.Location = New System.Drawing.Point(10, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(863, 99)
        Me.GrpSearch.TabIndex = 22
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "GroupBox1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 218.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlantValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlant, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTerminalType, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTerminalType, 5, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(17, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(826, 64)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblPlantValue
        '
        Me.LblPlantValue.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.LblPlantValue.AutoSize = False
        Me.LblPlantValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPlantValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblPlantValue, 2)
        Me.LblPlantValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantValue.Location = New System.Drawing.Point(117, 4)
        Me.LblPlantValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblPlantValue.Name = "LblPlantValue"
        Me.LblPlantValue.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantValue.Size = New System.Drawing.Size(243, 21)
        Me.LblPlantValue.TabIndex = 36
        Me.LblPlantValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlant
        '
        Me.LblPlant.AutoSize = True
        Me.LblPlant.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPlant.Location = New System.Drawing.Point(68, 0)
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Size = New System.Drawing.Size(42, 32)
        Me.LblPlant.TabIndex = 3
        Me.LblPlant.Text = "PLANT"
        Me.LblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(72, 32)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 32)
        Me.LblName.TabIndex = 2
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnPlantsSupr)
        Me.Panel4.Controls.Add(Me.BtnPlants)
        Me.Panel4.Location = New System.Drawing.Point(366, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(89, 24)
        Me.Panel4.TabIndex = 35
        '
        'BtnPlantsSupr
        '
        Me.BtnPlantsSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlantsSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlantsSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlantsSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlantsSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnPlantsSupr.Name = "BtnPlantsSupr"
        Me.BtnPlantsSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlantsSupr.TabIndex = 34
        Me.BtnPlantsSupr.Text = "-"
        Me.BtnPlantsSupr.UseVisualStyleBackColor = True
        Me.BtnPlantsSupr.Visible = False
        '
        'BtnPlants
        '
        Me.BtnPlants.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPlants.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnPlants.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlants.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlants.Location = New System.Drawing.Point(0, 0)
        Me.BtnPlants.Name = "BtnPlants"
        Me.BtnPlants.Size = New System.Drawing.Size(30, 24)
        Me.BtnPlants.TabIndex = 33
        Me.BtnPlants.Text = "..."
        Me.BtnPlants.UseVisualStyleBackColor = True
        '
        'TxtName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtName, 2)
        Me.TxtName.Location = New System.Drawing.Point(116, 35)
        Me.TxtName.MaxLength = 128
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(245, 20)
        Me.TxtName.TabIndex = 1
        '
        'LblTerminalType
        '
        Me.LblTerminalType.AutoSize = True
        Me.LblTerminalType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTerminalType.Location = New System.Drawing.Point(512, 32)
        Me.LblTerminalType.Name = "LblTerminalType"
        Me.LblTerminalType.Size = New System.Drawing.Size(93, 32)
        Me.LblTerminalType.TabIndex = 37
        Me.LblTerminalType.Text = "TERMINAL TYPE"
        Me.LblTerminalType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTerminalType
        '
        Me.CmbTerminalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTerminalType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTerminalType.FormattingEnabled = True
        Me.CmbTerminalType.Location = New System.Drawing.Point(611, 35)
        Me.CmbTerminalType.Name = "CmbTerminalType"
        Me.CmbTerminalType.Size = New System.Drawing.Size(164, 21)
        Me.CmbTerminalType.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(876, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(786, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 166)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.Fisico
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
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Manual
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
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(884, 272)
        Me.CCLDatagridControl1.TabIndex = 21
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.Todos
        '
        'QueryTmtTerminalsForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 462)
        Me.Controls.Add(Me.CCLDatagridControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "QueryTmtTerminalsForm_Mod"
        Me.Text = "QueryTmtTerminalsForm"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpSearch.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPlantValue As System.Windows.Forms.Label
    Friend WithEvents LblPlant As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnPlantsSupr As System.Windows.Forms.Button
    Friend WithEvents BtnPlants As System.Windows.Forms.Button
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblTerminalType As System.Windows.Forms.Label
    Friend WithEvents CmbTerminalType As System.Windows.Forms.ComboBox
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
End Class
