<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVIADatagridControlOrdenamientoDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BRIVIVIADatagridControlOrdenamientoDialog))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dtgColumnasDisponibles = New System.Windows.Forms.DataGridView()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsColumnasDisponibles = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsDatagridControl = New TorreVo.DatagridControlDataSet()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dtgColumnasOrdenadas = New System.Windows.Forms.DataGridView()
        Me.NombreDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrdenDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsColumnasOrdenadas = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnDevolverUnaColumna = New System.Windows.Forms.Button()
        Me.btnDevolverVariasColumnas = New System.Windows.Forms.Button()
        Me.btnAscendente = New System.Windows.Forms.Button()
        Me.btnDescendente = New System.Windows.Forms.Button()
        Me.btnBajar = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSubir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCantidadDisponibles = New System.Windows.Forms.Label()
        Me.lblCantidadOrdenadas = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dtgColumnasDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsColumnasDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.dtgColumnasOrdenadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsColumnasOrdenadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 395)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(887, 39)
        Me.Panel1.TabIndex = 0
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Location = New System.Drawing.Point(723, 9)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(804, 9)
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
        Me.Panel2.Size = New System.Drawing.Size(887, 1)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dtgColumnasDisponibles)
        Me.Panel3.Location = New System.Drawing.Point(12, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(318, 358)
        Me.Panel3.TabIndex = 1
        '
        'dtgColumnasDisponibles
        '
        Me.dtgColumnasDisponibles.AllowUserToAddRows = False
        Me.dtgColumnasDisponibles.AutoGenerateColumns = False
        Me.dtgColumnasDisponibles.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dtgColumnasDisponibles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgColumnasDisponibles.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgColumnasDisponibles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgColumnasDisponibles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgColumnasDisponibles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreDataGridViewTextBoxColumn})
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
        Me.dtgColumnasDisponibles.Size = New System.Drawing.Size(318, 358)
        Me.dtgColumnasDisponibles.TabIndex = 4
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "titulo"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Columnas Disponibles"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NombreDataGridViewTextBoxColumn.Width = 250
        '
        'bsColumnasDisponibles
        '
        Me.bsColumnasDisponibles.DataMember = "columnasdisponibles"
        Me.bsColumnasDisponibles.DataSource = Me.dsDatagridControl
        '
        'dsDatagridControl
        '
        Me.dsDatagridControl.DataSetName = "DatagridControlDataSet"
        Me.dsDatagridControl.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.dtgColumnasOrdenadas)
        Me.Panel4.Location = New System.Drawing.Point(420, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(417, 358)
        Me.Panel4.TabIndex = 2
        '
        'dtgColumnasOrdenadas
        '
        Me.dtgColumnasOrdenadas.AllowUserToAddRows = False
        Me.dtgColumnasOrdenadas.AutoGenerateColumns = False
        Me.dtgColumnasOrdenadas.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dtgColumnasOrdenadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgColumnasOrdenadas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgColumnasOrdenadas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgColumnasOrdenadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgColumnasOrdenadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreDataGridViewTextBoxColumn1, Me.OrdenDataGridViewTextBoxColumn})
        Me.dtgColumnasOrdenadas.DataSource = Me.bsColumnasOrdenadas
        Me.dtgColumnasOrdenadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgColumnasOrdenadas.GridColor = System.Drawing.SystemColors.InactiveCaption
        Me.dtgColumnasOrdenadas.Location = New System.Drawing.Point(0, 0)
        Me.dtgColumnasOrdenadas.MultiSelect = False
        Me.dtgColumnasOrdenadas.Name = "dtgColumnasOrdenadas"
        Me.dtgColumnasOrdenadas.ReadOnly = True
        Me.dtgColumnasOrdenadas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgColumnasOrdenadas.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dtgColumnasOrdenadas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgColumnasOrdenadas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgColumnasOrdenadas.Size = New System.Drawing.Size(417, 358)
        Me.dtgColumnasOrdenadas.TabIndex = 4
        '
        'NombreDataGridViewTextBoxColumn1
        '
        Me.NombreDataGridViewTextBoxColumn1.DataPropertyName = "titulo"
        Me.NombreDataGridViewTextBoxColumn1.HeaderText = "Columnas Ordenadas"
        Me.NombreDataGridViewTextBoxColumn1.Name = "NombreDataGridViewTextBoxColumn1"
        Me.NombreDataGridViewTextBoxColumn1.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NombreDataGridViewTextBoxColumn1.Width = 250
        '
        'OrdenDataGridViewTextBoxColumn
        '
        Me.OrdenDataGridViewTextBoxColumn.DataPropertyName = "orden"
        Me.OrdenDataGridViewTextBoxColumn.HeaderText = "Orden"
        Me.OrdenDataGridViewTextBoxColumn.Name = "OrdenDataGridViewTextBoxColumn"
        Me.OrdenDataGridViewTextBoxColumn.ReadOnly = True
        Me.OrdenDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'bsColumnasOrdenadas
        '
        Me.bsColumnasOrdenadas.DataMember = "columnasordenamiento"
        Me.bsColumnasOrdenadas.DataSource = Me.dsDatagridControl
        '
        'btnDevolverUnaColumna
        '
        Me.btnDevolverUnaColumna.Location = New System.Drawing.Point(340, 92)
        Me.btnDevolverUnaColumna.Name = "btnDevolverUnaColumna"
        Me.btnDevolverUnaColumna.Size = New System.Drawing.Size(70, 23)
        Me.btnDevolverUnaColumna.TabIndex = 3
        Me.btnDevolverUnaColumna.Text = "<"
        Me.btnDevolverUnaColumna.UseVisualStyleBackColor = True
        '
        'btnDevolverVariasColumnas
        '
        Me.btnDevolverVariasColumnas.Location = New System.Drawing.Point(340, 121)
        Me.btnDevolverVariasColumnas.Name = "btnDevolverVariasColumnas"
        Me.btnDevolverVariasColumnas.Size = New System.Drawing.Size(70, 23)
        Me.btnDevolverVariasColumnas.TabIndex = 4
        Me.btnDevolverVariasColumnas.Text = "<<"
        Me.btnDevolverVariasColumnas.UseVisualStyleBackColor = True
        '
        'btnAscendente
        '
        Me.btnAscendente.Location = New System.Drawing.Point(341, 195)
        Me.btnAscendente.Name = "btnAscendente"
        Me.btnAscendente.Size = New System.Drawing.Size(70, 23)
        Me.btnAscendente.TabIndex = 5
        Me.btnAscendente.Tag = "ASC"
        Me.btnAscendente.Text = "> ASC"
        Me.btnAscendente.UseVisualStyleBackColor = True
        '
        'btnDescendente
        '
        Me.btnDescendente.Location = New System.Drawing.Point(340, 224)
        Me.btnDescendente.Name = "btnDescendente"
        Me.btnDescendente.Size = New System.Drawing.Size(70, 23)
        Me.btnDescendente.TabIndex = 6
        Me.btnDescendente.Tag = "DESC"
        Me.btnDescendente.Text = "> DESC"
        Me.btnDescendente.UseVisualStyleBackColor = True
        '
        'btnBajar
        '
        Me.btnBajar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBajar.ImageIndex = 18
        Me.btnBajar.ImageList = Me.ImageList1
        Me.btnBajar.Location = New System.Drawing.Point(844, 195)
        Me.btnBajar.Name = "btnBajar"
        Me.btnBajar.Size = New System.Drawing.Size(35, 23)
        Me.btnBajar.TabIndex = 8
        Me.btnBajar.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "18_subAccounts.gif")
        Me.ImageList1.Images.SetKeyName(1, "AddTable.bmp")
        Me.ImageList1.Images.SetKeyName(2, "BuilderDialog_movedown.bmp")
        Me.ImageList1.Images.SetKeyName(3, "BuilderDialog_movedown1.bmp")
        Me.ImageList1.Images.SetKeyName(4, "database_export2.bmp")
        Me.ImageList1.Images.SetKeyName(5, "database_import.bmp")
        Me.ImageList1.Images.SetKeyName(6, "Delete.bmp")
        Me.ImageList1.Images.SetKeyName(7, "Edit_Undo.bmp")
        Me.ImageList1.Images.SetKeyName(8, "EditInformation.bmp")
        Me.ImageList1.Images.SetKeyName(9, "EditInformation1.bmp")
        Me.ImageList1.Images.SetKeyName(10, "err_48_1.gif")
        Me.ImageList1.Images.SetKeyName(11, "Excel.jpg")
        Me.ImageList1.Images.SetKeyName(12, "excel2010.jpg")
        Me.ImageList1.Images.SetKeyName(13, "ExportToDatabase.bmp")
        Me.ImageList1.Images.SetKeyName(14, "ExportToFile.bmp")
        Me.ImageList1.Images.SetKeyName(15, "Filter2.bmp")
        Me.ImageList1.Images.SetKeyName(16, "Find.bmp")
        Me.ImageList1.Images.SetKeyName(17, "gear_1.bmp")
        Me.ImageList1.Images.SetKeyName(18, "GoToDown.bmp")
        Me.ImageList1.Images.SetKeyName(19, "GoToUp.bmp")
        Me.ImageList1.Images.SetKeyName(20, "GoToUp1.bmp")
        Me.ImageList1.Images.SetKeyName(21, "ico_16_4500.gif")
        Me.ImageList1.Images.SetKeyName(22, "ico_16_securityrole.gif")
        Me.ImageList1.Images.SetKeyName(23, "ico_18_secure.gif")
        Me.ImageList1.Images.SetKeyName(24, "ico_discount.gif")
        Me.ImageList1.Images.SetKeyName(25, "ImportFromDatabase.bmp")
        Me.ImageList1.Images.SetKeyName(26, "ImportFromFile.bmp")
        Me.ImageList1.Images.SetKeyName(27, "NewCard.bmp")
        Me.ImageList1.Images.SetKeyName(28, "NewDocument.bmp")
        Me.ImageList1.Images.SetKeyName(29, "NewWindow.bmp")
        Me.ImageList1.Images.SetKeyName(30, "NewWindow1.bmp")
        Me.ImageList1.Images.SetKeyName(31, "OK.bmp")
        Me.ImageList1.Images.SetKeyName(32, "OpenFolder.bmp")
        Me.ImageList1.Images.SetKeyName(33, "Play.bmp")
        Me.ImageList1.Images.SetKeyName(34, "RefreshDocView.bmp")
        Me.ImageList1.Images.SetKeyName(35, "Save.bmp")
        Me.ImageList1.Images.SetKeyName(36, "SaveAll.bmp")
        Me.ImageList1.Images.SetKeyName(37, "Task.bmp")
        Me.ImageList1.Images.SetKeyName(38, "writer.ico")
        Me.ImageList1.Images.SetKeyName(39, "zoomminusover.gif")
        Me.ImageList1.Images.SetKeyName(40, "zoomplusover.gif")
        '
        'btnSubir
        '
        Me.btnSubir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubir.ImageIndex = 19
        Me.btnSubir.ImageList = Me.ImageList1
        Me.btnSubir.Location = New System.Drawing.Point(844, 166)
        Me.btnSubir.Name = "btnSubir"
        Me.btnSubir.Size = New System.Drawing.Size(35, 23)
        Me.btnSubir.TabIndex = 7
        Me.btnSubir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 375)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Total de registros:"
        '
        'lblCantidadDisponibles
        '
        Me.lblCantidadDisponibles.Location = New System.Drawing.Point(99, 376)
        Me.lblCantidadDisponibles.Name = "lblCantidadDisponibles"
        Me.lblCantidadDisponibles.Size = New System.Drawing.Size(30, 13)
        Me.lblCantidadDisponibles.TabIndex = 10
        Me.lblCantidadDisponibles.Text = "10"
        '
        'lblCantidadOrdenadas
        '
        Me.lblCantidadOrdenadas.Location = New System.Drawing.Point(454, 375)
        Me.lblCantidadOrdenadas.Name = "lblCantidadOrdenadas"
        Me.lblCantidadOrdenadas.Size = New System.Drawing.Size(30, 13)
        Me.lblCantidadOrdenadas.TabIndex = 12
        Me.lblCantidadOrdenadas.Text = "10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(363, 375)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Total de registros:"
        '
        'DatagridControlOrdenamientoDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 434)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCantidadOrdenadas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCantidadDisponibles)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBajar)
        Me.Controls.Add(Me.btnSubir)
        Me.Controls.Add(Me.btnDescendente)
        Me.Controls.Add(Me.btnAscendente)
        Me.Controls.Add(Me.btnDevolverVariasColumnas)
        Me.Controls.Add(Me.btnDevolverUnaColumna)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DatagridControlOrdenamientoDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ".:: Ordenamiento ::."
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dtgColumnasDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsColumnasDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsDatagridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.dtgColumnasOrdenadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsColumnasOrdenadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bsColumnasOrdenadas.Sort = "consecutivo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dtgColumnasDisponibles As System.Windows.Forms.DataGridView
    Friend WithEvents dtgColumnasOrdenadas As System.Windows.Forms.DataGridView
    Friend WithEvents btnDevolverUnaColumna As System.Windows.Forms.Button
    Friend WithEvents btnDevolverVariasColumnas As System.Windows.Forms.Button
    Friend WithEvents btnAscendente As System.Windows.Forms.Button
    Friend WithEvents btnDescendente As System.Windows.Forms.Button
    Friend WithEvents dsDatagridControl As TorreVo.DatagridControlDataSet
    Friend WithEvents btnBajar As System.Windows.Forms.Button
    Friend WithEvents btnSubir As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bsColumnasDisponibles As System.Windows.Forms.BindingSource
    Friend WithEvents bsColumnasOrdenadas As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCantidadDisponibles As System.Windows.Forms.Label
    Friend WithEvents lblCantidadOrdenadas As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrdenDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
