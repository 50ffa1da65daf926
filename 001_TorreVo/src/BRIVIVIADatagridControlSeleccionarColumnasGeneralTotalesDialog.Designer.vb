<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIADatagridControlSeleccionarColumnasGeneralTotalesDialog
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSeleccionarTodas = New System.Windows.Forms.Button()
        Me.btnSeleccionarUna = New System.Windows.Forms.Button()
        Me.btnDevolverUna = New System.Windows.Forms.Button()
        Me.btnDevolverTodas = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dtgColumnasSeleccionadas = New System.Windows.Forms.DataGridView()
        Me.TituloDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsColumnasVisiblesSeleccionadas = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsDatagridControl = New TorreVo.DatagridControlDataSet()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dtgColumnasDisponibles = New System.Windows.Forms.DataGridView()
        Me.TituloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsColumnasDisponibles = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblCantidadDisponibles = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCantidadSeleccionadas = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dtgColumnasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsColumnasVisiblesSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dtgColumnasDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsColumnasDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 397)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(739, 39)
        Me.Panel1.TabIndex = 1
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Location = New System.Drawing.Point(570, 9)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(649, 9)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(739, 1)
        Me.Panel2.TabIndex = 0
        '
        'btnSeleccionarTodas
        '
        Me.btnSeleccionarTodas.Location = New System.Drawing.Point(335, 225)
        Me.btnSeleccionarTodas.Name = "btnSeleccionarTodas"
        Me.btnSeleccionarTodas.Size = New System.Drawing.Size(70, 23)
        Me.btnSeleccionarTodas.TabIndex = 12
        Me.btnSeleccionarTodas.Text = ">>"
        Me.btnSeleccionarTodas.UseVisualStyleBackColor = True
        '
        'btnSeleccionarUna
        '
        Me.btnSeleccionarUna.Location = New System.Drawing.Point(335, 200)
        Me.btnSeleccionarUna.Name = "btnSeleccionarUna"
        Me.btnSeleccionarUna.Size = New System.Drawing.Size(70, 23)
        Me.btnSeleccionarUna.TabIndex = 11
        Me.btnSeleccionarUna.Text = ">"
        Me.btnSeleccionarUna.UseVisualStyleBackColor = True
        '
        'btnDevolverUna
        '
        Me.btnDevolverUna.Location = New System.Drawing.Point(335, 144)
        Me.btnDevolverUna.Name = "btnDevolverUna"
        Me.btnDevolverUna.Size = New System.Drawing.Size(70, 23)
        Me.btnDevolverUna.TabIndex = 10
        Me.btnDevolverUna.Text = "<"
        Me.btnDevolverUna.UseVisualStyleBackColor = True
        '
        'btnDevolverTodas
        '
        Me.btnDevolverTodas.Location = New System.Drawing.Point(334, 115)
        Me.btnDevolverTodas.Name = "btnDevolverTodas"
        Me.btnDevolverTodas.Size = New System.Drawing.Size(70, 23)
        Me.btnDevolverTodas.TabIndex = 9
        Me.btnDevolverTodas.Text = "<<"
        Me.btnDevolverTodas.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dtgColumnasSeleccionadas)
        Me.Panel4.Location = New System.Drawing.Point(415, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(308, 358)
        Me.Panel4.TabIndex = 8
        '
        'dtgColumnasSeleccionadas
        '
        Me.dtgColumnasSeleccionadas.AllowUserToAddRows = False
        Me.dtgColumnasSeleccionadas.AutoGenerateColumns = False
        Me.dtgColumnasSeleccionadas.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dtgColumnasSeleccionadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgColumnasSeleccionadas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgColumnasSeleccionadas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgColumnasSeleccionadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgColumnasSeleccionadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TituloDataGridViewTextBoxColumn1})
        Me.dtgColumnasSeleccionadas.DataSource = Me.bsColumnasVisiblesSeleccionadas
        Me.dtgColumnasSeleccionadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgColumnasSeleccionadas.GridColor = System.Drawing.SystemColors.InactiveCaption
        Me.dtgColumnasSeleccionadas.Location = New System.Drawing.Point(0, 0)
        Me.dtgColumnasSeleccionadas.MultiSelect = False
        Me.dtgColumnasSeleccionadas.Name = "dtgColumnasSeleccionadas"
        Me.dtgColumnasSeleccionadas.ReadOnly = True
        Me.dtgColumnasSeleccionadas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgColumnasSeleccionadas.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dtgColumnasSeleccionadas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgColumnasSeleccionadas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgColumnasSeleccionadas.Size = New System.Drawing.Size(308, 358)
        Me.dtgColumnasSeleccionadas.TabIndex = 4
        '
        'TituloDataGridViewTextBoxColumn1
        '
        Me.TituloDataGridViewTextBoxColumn1.DataPropertyName = "titulo"
        Me.TituloDataGridViewTextBoxColumn1.HeaderText = "Columnas a Totalizar"
        Me.TituloDataGridViewTextBoxColumn1.Name = "TituloDataGridViewTextBoxColumn1"
        Me.TituloDataGridViewTextBoxColumn1.ReadOnly = True
        Me.TituloDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TituloDataGridViewTextBoxColumn1.Width = 245
        '
        'bsColumnasVisiblesSeleccionadas
        '
        Me.bsColumnasVisiblesSeleccionadas.DataMember = "columnastotales"
        Me.bsColumnasVisiblesSeleccionadas.DataSource = Me.dsDatagridControl
        '
        'dsDatagridControl
        '
        Me.dsDatagridControl.DataSetName = "DatagridControlDataSet"
        Me.dsDatagridControl.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dtgColumnasDisponibles)
        Me.Panel3.Location = New System.Drawing.Point(18, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 358)
        Me.Panel3.TabIndex = 7
        '
        'dtgColumnasDisponibles
        '
        Me.dtgColumnasDisponibles.AllowUserToAddRows = False
        Me.dtgColumnasDisponibles.AutoGenerateColumns = False
        Me.dtgColumnasDisponibles.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dtgColumnasDisponibles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgColumnasDisponibles.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgColumnasDisponibles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgColumnasDisponibles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgColumnasDisponibles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TituloDataGridViewTextBoxColumn})
        Me.dtgColumnasDisponibles.DataSource = Me.bsColumnasDisponibles
        Me.dtgColumnasDisponibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgColumnasDisponibles.GridColor = System.Drawing.SystemColors.InactiveCaption
        Me.dtgColumnasDisponibles.Location = New System.Drawing.Point(0, 0)
        Me.dtgColumnasDisponibles.MultiSelect = False
        Me.dtgColumnasDisponibles.Name = "dtgColumnasDisponibles"
        Me.dtgColumnasDisponibles.ReadOnly = True
        Me.dtgColumnasDisponibles.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgColumnasDisponibles.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dtgColumnasDisponibles.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgColumnasDisponibles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgColumnasDisponibles.Size = New System.Drawing.Size(310, 358)
        Me.dtgColumnasDisponibles.TabIndex = 4
        '
        'TituloDataGridViewTextBoxColumn
        '
        Me.TituloDataGridViewTextBoxColumn.DataPropertyName = "titulo"
        Me.TituloDataGridViewTextBoxColumn.HeaderText = "Columnas Disponibles"
        Me.TituloDataGridViewTextBoxColumn.Name = "TituloDataGridViewTextBoxColumn"
        Me.TituloDataGridViewTextBoxColumn.ReadOnly = True
        Me.TituloDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TituloDataGridViewTextBoxColumn.Width = 245
        '
        'bsColumnasDisponibles
        '
        Me.bsColumnasDisponibles.DataMember = "columnastotalesdisponibles"
        Me.bsColumnasDisponibles.DataSource = Me.dsDatagridControl
        '
        'lblCantidadDisponibles
        '
        Me.lblCantidadDisponibles.Location = New System.Drawing.Point(105, 377)
        Me.lblCantidadDisponibles.Name = "lblCantidadDisponibles"
        Me.lblCantidadDisponibles.Size = New System.Drawing.Size(30, 13)
        Me.lblCantidadDisponibles.TabIndex = 14
        Me.lblCantidadDisponibles.Text = "10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Total de registros:"
        '
        'lblCantidadSeleccionadas
        '
        Me.lblCantidadSeleccionadas.Location = New System.Drawing.Point(508, 378)
        Me.lblCantidadSeleccionadas.Name = "lblCantidadSeleccionadas"
        Me.lblCantidadSeleccionadas.Size = New System.Drawing.Size(30, 13)
        Me.lblCantidadSeleccionadas.TabIndex = 16
        Me.lblCantidadSeleccionadas.Text = "10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(419, 377)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Total de registros:"
        '
        'BRIVIVIADatagridControlSeleccionarColumnasGeneralTotalesDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCantidadSeleccionadas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCantidadDisponibles)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSeleccionarTodas)
        Me.Controls.Add(Me.btnSeleccionarUna)
        Me.Controls.Add(Me.btnDevolverUna)
        Me.Controls.Add(Me.btnDevolverTodas)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "BRIVIVIADatagridControlSeleccionarColumnasGeneralTotalesDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ".:: Seleccionar Columnas a Totalizar::."
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.dtgColumnasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsColumnasVisiblesSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dtgColumnasDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsColumnasDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSeleccionarTodas As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionarUna As System.Windows.Forms.Button
    Friend WithEvents btnDevolverUna As System.Windows.Forms.Button
    Friend WithEvents btnDevolverTodas As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dtgColumnasSeleccionadas As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dtgColumnasDisponibles As System.Windows.Forms.DataGridView
    Friend WithEvents dsDatagridControl As TorreVo.DatagridControlDataSet
    Friend WithEvents bsColumnasDisponibles As System.Windows.Forms.BindingSource
    Friend WithEvents bsColumnasVisiblesSeleccionadas As System.Windows.Forms.BindingSource
    Friend WithEvents lblCantidadDisponibles As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCantidadSeleccionadas As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TituloDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TituloDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
