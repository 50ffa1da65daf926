<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPruebas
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(44, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(415, 331)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(407, 305)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "DataGridControl"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(401, 299)
        Me.Panel2.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DatagridControl1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(778, 305)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ComboBoxControl"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DatagridControl1
        '
        Me.DatagridControl1.BackColor = System.Drawing.Color.White
        Me.DatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.DatagridControl1.ConfimandoCambios = False
        Me.DatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatagridControl1.Filtro = "True"
        Me.DatagridControl1.Location = New System.Drawing.Point(3, 3)
        Me.DatagridControl1.Name = "DatagridControl1"
        Me.DatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.DatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.DatagridControl1.CCLContexto = Nothing
        Me.DatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.ModoDirecto
        Me.DatagridControl1.CCLPermiteAgregar = True
        Me.DatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.DatagridControl1.CCLPermiteEditar = True
        Me.DatagridControl1.CCLPermiteEliminar = True
        Me.DatagridControl1.CCLPermiteExportar = True
        Me.DatagridControl1.CCLPermiteExportarExcel = True
        Me.DatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.DatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.DatagridControl1.CCLPermiteVisualizarVer = True
        Me.DatagridControl1.CCLSeleccionMultiple = True
        Me.DatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.ModoDataGrid
        Me.DatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.Modo_Integrado
        Me.DatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.Modo_Integrado
        Me.DatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DatagridControl1.CCLTituloAgregar = "Agregar"
        Me.DatagridControl1.CCLTituloEdicion = "Editar"
        Me.DatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.DatagridControl1.CCLTituloVer = "Ver"
        Me.DatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.DatagridControl1.CCLverColumnasVisualizarTodas = False
        Me.DatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.DatagridControl1.Size = New System.Drawing.Size(772, 299)
        Me.DatagridControl1.TabIndex = 2
        Me.DatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.ServerSide
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(384, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(573, 129)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(240, 150)
        Me.DataGridView1.TabIndex = 6
        '
        'FormPruebas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(947, 403)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FormPruebas"
        Me.Text = "FormPruebas"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DatagridControl1 As TorreVo.CCLDatagridControl
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
