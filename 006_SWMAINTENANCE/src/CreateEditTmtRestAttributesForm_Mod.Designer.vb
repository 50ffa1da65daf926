<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtRestAttributesForm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtRestAttributesForm_Mod))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.ChkQuery = New System.Windows.Forms.CheckBox()
        Me.CmbName = New System.Windows.Forms.ComboBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.CmbObject = New System.Windows.Forms.ComboBox()
        Me.LblObject = New System.Windows.Forms.Label()
        Me.LblQueryable = New System.Windows.Forms.Label()
        Me.TxtAlias = New System.Windows.Forms.TextBox()
        Me.LblAlias = New System.Windows.Forms.Label()
        Me.LblDataType = New System.Windows.Forms.Label()
        Me.CmbDataType = New System.Windows.Forms.ComboBox()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LblState = New System.Windows.Forms.Label()
        Me.LblTask = New System.Windows.Forms.Label()
        Me.CmbTypeTask = New System.Windows.Forms.ComboBox()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 311)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(635, 24)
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkQuery, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbName, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbObject, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblObject, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblQueryable, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtAlias, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAlias, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDataType, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbDataType, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTask, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTypeTask, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(607, 210)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TxtDescription
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 3)
        Me.TxtDescription.Location = New System.Drawing.Point(113, 115)
        Me.TxtDescription.MaxLength = 1024
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TableLayoutPanel1.SetRowSpan(Me.TxtDescription, 2)
        Me.TxtDescription.Size = New System.Drawing.Size(430, 50)
        Me.TxtDescription.TabIndex = 7
        '
        'ChkQuery
        '
        Me.ChkQuery.AutoSize = True
        Me.ChkQuery.Location = New System.Drawing.Point(113, 94)
        Me.ChkQuery.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.ChkQuery.Name = "ChkQuery"
        Me.ChkQuery.Size = New System.Drawing.Size(54, 15)
        Me.ChkQuery.TabIndex = 5
        Me.ChkQuery.Text = "Query"
        Me.ChkQuery.UseVisualStyleBackColor = True
        '
        'CmbName
        '
        Me.CmbName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbName.DropDownWidth = 240
        Me.CmbName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbName.FormattingEnabled = True
        Me.CmbName.Location = New System.Drawing.Point(393, 31)
        Me.CmbName.Name = "CmbName"
        Me.CmbName.Size = New System.Drawing.Size(150, 21)
        Me.CmbName.TabIndex = 2
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(27, 112)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 16
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(275, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 13)
        Me.LblName.TabIndex = 15
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbObject
        '
        Me.CmbObject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbObject.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbObject.FormattingEnabled = True
        Me.CmbObject.Location = New System.Drawing.Point(393, 3)
        Me.CmbObject.Name = "CmbObject"
        Me.CmbObject.Size = New System.Drawing.Size(150, 21)
        Me.CmbObject.TabIndex = 1
        '
        'LblObject
        '
        Me.LblObject.AutoSize = True
        Me.LblObject.Location = New System.Drawing.Point(275, 0)
        Me.LblObject.Name = "LblObject"
        Me.LblObject.Size = New System.Drawing.Size(48, 13)
        Me.LblObject.TabIndex = 17
        Me.LblObject.Text = "OBJECT"
        Me.LblObject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblQueryable
        '
        Me.LblQueryable.AutoSize = True
        Me.LblQueryable.Location = New System.Drawing.Point(3, 84)
        Me.LblQueryable.Name = "LblQueryable"
        Me.LblQueryable.Size = New System.Drawing.Size(45, 13)
        Me.LblQueryable.TabIndex = 26
        Me.LblQueryable.Text = "QUERY"
        Me.LblQueryable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAlias
        '
        Me.TxtAlias.Location = New System.Drawing.Point(113, 31)
        Me.TxtAlias.MaxLength = 128
        Me.TxtAlias.Name = "TxtAlias"
        Me.TxtAlias.Size = New System.Drawing.Size(150, 20)
        Me.TxtAlias.TabIndex = 3
        '
        'LblAlias
        '
        Me.LblAlias.AutoSize = True
        Me.LblAlias.Location = New System.Drawing.Point(3, 28)
        Me.LblAlias.Name = "LblAlias"
        Me.LblAlias.Size = New System.Drawing.Size(37, 13)
        Me.LblAlias.TabIndex = 18
        Me.LblAlias.Text = "ALIAS"
        Me.LblAlias.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDataType
        '
        Me.LblDataType.AutoSize = True
        Me.LblDataType.Location = New System.Drawing.Point(3, 56)
        Me.LblDataType.Name = "LblDataType"
        Me.LblDataType.Size = New System.Drawing.Size(73, 13)
        Me.LblDataType.TabIndex = 28
        Me.LblDataType.Text = "DATA _TYPE"
        Me.LblDataType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbDataType
        '
        Me.CmbDataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDataType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbDataType.FormattingEnabled = True
        Me.CmbDataType.Location = New System.Drawing.Point(113, 59)
        Me.CmbDataType.Name = "CmbDataType"
        Me.CmbDataType.Size = New System.Drawing.Size(150, 21)
        Me.CmbDataType.TabIndex = 4
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(393, 59)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(150, 21)
        Me.CmbState.TabIndex = 6
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Location = New System.Drawing.Point(275, 56)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 13)
        Me.LblState.TabIndex = 19
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTask
        '
        Me.LblTask.AutoSize = True
        Me.LblTask.Location = New System.Drawing.Point(3, 0)
        Me.LblTask.Name = "LblTask"
        Me.LblTask.Size = New System.Drawing.Size(35, 13)
        Me.LblTask.TabIndex = 29
        Me.LblTask.Text = "TASK"
        Me.LblTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTypeTask
        '
        Me.CmbTypeTask.FormattingEnabled = True
        Me.CmbTypeTask.Location = New System.Drawing.Point(113, 3)
        Me.CmbTypeTask.Name = "CmbTypeTask"
        Me.CmbTypeTask.Size = New System.Drawing.Size(150, 21)
        Me.CmbTypeTask.TabIndex = 30
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(635, 297)
        Me.PnlBody.TabIndex = 25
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
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(112, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 13
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(441, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(25, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(635, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(635, 38)
        Me.PnlHeader.TabIndex = 24
        '
        'CreateEditTmtRestAttributesForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(635, 335)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTmtRestAttributesForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtRestAttributesForm"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtAlias As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblAlias As System.Windows.Forms.Label
    Friend WithEvents LblObject As System.Windows.Forms.Label
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents CmbObject As System.Windows.Forms.ComboBox
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents LblQueryable As Label
    Friend WithEvents ChkQuery As CheckBox
    Friend WithEvents LblDataType As Label
    Friend WithEvents CmbDataType As ComboBox
    Friend WithEvents CmbName As ComboBox
    Friend WithEvents LblTask As Label
    Friend WithEvents CmbTypeTask As ComboBox
End Class
