<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TobPickingTasksMergeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TobPickingTasksMergeForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLines = New System.Windows.Forms.Label()
        Me.LblProcessId = New System.Windows.Forms.Label()
        Me.LblProcessIdValue = New System.Windows.Forms.Label()
        Me.LblLinesValue = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblDescriptionValue = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTotalValue = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TlsDgvCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DgvPickingTaskLines = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsSelectPickingTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TlsDescription = New System.Windows.Forms.ToolStripLabel()
        Me.LblTaskSelected = New System.Windows.Forms.Label()
        Me.LblTaskSelectedValue = New System.Windows.Forms.Label()
        Me.LblMergeTasks = New System.Windows.Forms.Label()
        Me.LblMergeTasksValue = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DgvPickingTaskLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(790, 134)
        Me.PanelHeader.TabIndex = 24
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblLines, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessIdValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLinesValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescriptionValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskSelected, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskSelectedValue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMergeTasks, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMergeTasksValue, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 42)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(761, 88)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'LblLines
        '
        Me.LblLines.AutoSize = True
        Me.LblLines.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLines.Location = New System.Drawing.Point(94, 28)
        Me.LblLines.Name = "LblLines"
        Me.LblLines.Size = New System.Drawing.Size(38, 28)
        Me.LblLines.TabIndex = 41
        Me.LblLines.Text = "LINES"
        Me.LblLines.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessId
        '
        Me.LblProcessId.AutoSize = True
        Me.LblProcessId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcessId.Location = New System.Drawing.Point(60, 0)
        Me.LblProcessId.Name = "LblProcessId"
        Me.LblProcessId.Size = New System.Drawing.Size(72, 28)
        Me.LblProcessId.TabIndex = 6
        Me.LblProcessId.Text = "PROCESS ID"
        Me.LblProcessId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessIdValue
        '
        Me.LblProcessIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIdValue.AutoSize = False
        Me.LblProcessIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProcessIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIdValue.Location = New System.Drawing.Point(139, 2)
        Me.LblProcessIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProcessIdValue.Name = "LblProcessIdValue"
        Me.LblProcessIdValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblProcessIdValue.Size = New System.Drawing.Size(136, 24)
        Me.LblProcessIdValue.TabIndex = 39
        Me.LblProcessIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLinesValue
        '
        Me.LblLinesValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLinesValue.AutoSize = False
        Me.LblLinesValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblLinesValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLinesValue.Location = New System.Drawing.Point(139, 30)
        Me.LblLinesValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblLinesValue.Name = "LblLinesValue"
        Me.LblLinesValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblLinesValue.Size = New System.Drawing.Size(136, 24)
        Me.LblLinesValue.TabIndex = 42
        Me.LblLinesValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(339, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 9
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescriptionValue
        '
        Me.LblDescriptionValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescriptionValue.AutoSize = False
        Me.LblDescriptionValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDescriptionValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblDescriptionValue, 2)
        Me.LblDescriptionValue.Location = New System.Drawing.Point(426, 2)
        Me.LblDescriptionValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblDescriptionValue.Name = "LblDescriptionValue"
        Me.LblDescriptionValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDescriptionValue.Size = New System.Drawing.Size(321, 24)
        Me.LblDescriptionValue.TabIndex = 40
        Me.LblDescriptionValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(782, 32)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(482, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 6
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(131, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 14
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
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 537)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(790, 24)
        Me.PnlFooter.TabIndex = 25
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
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotalValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotal, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.StatusStrip1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 507)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(790, 30)
        Me.TableLayoutPanel2.TabIndex = 44
        '
        'LblTotalValue
        '
        Me.LblTotalValue.AutoSize = False
        Me.LblTotalValue.BackColor = System.Drawing.Color.White
        Me.LblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalValue.Location = New System.Drawing.Point(434, 0)
        Me.LblTotalValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotalValue.Name = "LblTotalValue"
        Me.LblTotalValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotalValue.Size = New System.Drawing.Size(356, 30)
        Me.LblTotalValue.TabIndex = 22
        Me.LblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = False
        Me.LblTotal.BackColor = System.Drawing.Color.White
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(237, 0)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTotal.Size = New System.Drawing.Size(197, 30)
        Me.LblTotal.TabIndex = 21
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDgvCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(237, 30)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TlsDgvCount
        '
        Me.TlsDgvCount.Name = "TlsDgvCount"
        Me.TlsDgvCount.Size = New System.Drawing.Size(32, 25)
        Me.TlsDgvCount.Text = "Listo"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DgvPickingTaskLines)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 134)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(790, 373)
        Me.Panel3.TabIndex = 45
        '
        'DgvPickingTaskLines
        '
        Me.DgvPickingTaskLines.BackgroundColor = System.Drawing.Color.White
        Me.DgvPickingTaskLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPickingTaskLines.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvPickingTaskLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPickingTaskLines.Location = New System.Drawing.Point(0, 25)
        Me.DgvPickingTaskLines.Name = "DgvPickingTaskLines"
        Me.DgvPickingTaskLines.RowHeadersVisible = False
        Me.DgvPickingTaskLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPickingTaskLines.Size = New System.Drawing.Size(790, 348)
        Me.DgvPickingTaskLines.TabIndex = 42
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSelectPickingTask})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(193, 26)
        '
        'TlsSelectPickingTask
        '
        Me.TlsSelectPickingTask.Name = "TlsSelectPickingTask"
        Me.TlsSelectPickingTask.Size = New System.Drawing.Size(192, 22)
        Me.TlsSelectPickingTask.Text = "SELECT PICKING TASK"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsDescription})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(790, 25)
        Me.ToolStrip1.TabIndex = 43
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TlsDescription
        '
        Me.TlsDescription.Name = "TlsDescription"
        Me.TlsDescription.Size = New System.Drawing.Size(67, 22)
        Me.TlsDescription.Text = "Description"
        '
        'LblTaskSelected
        '
        Me.LblTaskSelected.AutoSize = True
        Me.LblTaskSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskSelected.Location = New System.Drawing.Point(38, 56)
        Me.LblTaskSelected.Name = "LblTaskSelected"
        Me.LblTaskSelected.Size = New System.Drawing.Size(94, 28)
        Me.LblTaskSelected.TabIndex = 43
        Me.LblTaskSelected.Text = "TASK SELECTED"
        Me.LblTaskSelected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaskSelectedValue
        '
        Me.LblTaskSelectedValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaskSelectedValue.AutoSize = False
        Me.LblTaskSelectedValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTaskSelectedValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTaskSelectedValue.Location = New System.Drawing.Point(139, 58)
        Me.LblTaskSelectedValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTaskSelectedValue.Name = "LblTaskSelectedValue"
        Me.LblTaskSelectedValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblTaskSelectedValue.Size = New System.Drawing.Size(136, 24)
        Me.LblTaskSelectedValue.TabIndex = 44
        Me.LblTaskSelectedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMergeTasks
        '
        Me.LblMergeTasks.AutoSize = True
        Me.LblMergeTasks.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblMergeTasks.Location = New System.Drawing.Point(335, 28)
        Me.LblMergeTasks.Name = "LblMergeTasks"
        Me.LblMergeTasks.Size = New System.Drawing.Size(84, 28)
        Me.LblMergeTasks.TabIndex = 46
        Me.LblMergeTasks.Text = "MERGE TASKS"
        Me.LblMergeTasks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMergeTasksValue
        '
        Me.LblMergeTasksValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMergeTasksValue.AutoSize = False
        Me.LblMergeTasksValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMergeTasksValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMergeTasksValue.Location = New System.Drawing.Point(426, 30)
        Me.LblMergeTasksValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblMergeTasksValue.Name = "LblMergeTasksValue"
        Me.LblMergeTasksValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblMergeTasksValue.Size = New System.Drawing.Size(96, 24)
        Me.LblMergeTasksValue.TabIndex = 47
        Me.LblMergeTasksValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TobPickingTasksMergeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "TobPickingTasksMergeForm"
        Me.Text = "TobPickingTasksMergeForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DgvPickingTaskLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblLines As System.Windows.Forms.Label
    Friend WithEvents LblProcessId As System.Windows.Forms.Label
    Friend WithEvents LblProcessIdValue As System.Windows.Forms.Label
    Friend WithEvents LblLinesValue As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTotalValue As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsDgvCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DgvPickingTaskLines As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsDescription As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TlsSelectPickingTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblTaskSelected As System.Windows.Forms.Label
    Friend WithEvents LblTaskSelectedValue As System.Windows.Forms.Label
    Friend WithEvents LblMergeTasks As System.Windows.Forms.Label
    Friend WithEvents LblMergeTasksValue As System.Windows.Forms.Label
End Class
