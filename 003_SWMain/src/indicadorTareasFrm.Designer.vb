<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndicadorTareasFrm
    Inherits System.Windows.Forms.Form

    'Form reemplaza al Dispose para limpiar la lista de componentes.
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.CCLDatagridControl1 = New TorreVo.CCLDatagridControl()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(609, 32)
        Me.Panel2.TabIndex = 6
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
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.White
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 32)
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.SystemColors.Control
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = TorreVo.CCLDatagridControl.TipoDeAccesoADatos.ControlDefinidoPorUsuario
        Me.CCLDatagridControl1.CCLPermiteAgregar = False
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = False
        Me.CCLDatagridControl1.CCLPermiteEliminar = False
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLSeleccionMultiple = False
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Cruzadas
        Me.CCLDatagridControl1.CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.SoloSet
        Me.CCLDatagridControl1.CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.SoloSet
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(609, 356)
        Me.CCLDatagridControl1.TabIndex = 7
        Me.CCLDatagridControl1.TipoModificacionActual = TorreVo.CCLDatagridControl.TipoDeModificacionActual.soloConsulta
        '
        'IndicadorTareasFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 388)
        Me.Controls.Add(Me.CCLDatagridControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "IndicadorTareasFrm"
        Me.Text = "IndicadorTareasFrm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl
End Class
