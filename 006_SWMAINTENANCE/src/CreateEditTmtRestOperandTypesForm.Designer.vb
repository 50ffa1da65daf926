<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtRestOperandTypesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtRestOperandTypesForm))
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TxtAlias = New System.Windows.Forms.TextBox()
        Me.LblAlias = New System.Windows.Forms.Label()
        Me.LblDataType = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbDataType = New System.Windows.Forms.ComboBox()
        Me.LblIsConstant = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.ChkIsConstant = New System.Windows.Forms.CheckBox()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(632, 38)
        Me.PnlHeader.TabIndex = 27
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(632, 32)
        Me.Panel2.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(438, 0)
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
        'TxtAlias
        '
        Me.TxtAlias.Location = New System.Drawing.Point(393, 3)
        Me.TxtAlias.MaxLength = 128
        Me.TxtAlias.Name = "TxtAlias"
        Me.TxtAlias.Size = New System.Drawing.Size(150, 20)
        Me.TxtAlias.TabIndex = 2
        '
        'LblAlias
        '
        Me.LblAlias.AutoSize = True
        Me.LblAlias.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAlias.Location = New System.Drawing.Point(350, 0)
        Me.LblAlias.Name = "LblAlias"
        Me.LblAlias.Size = New System.Drawing.Size(37, 28)
        Me.LblAlias.TabIndex = 18
        Me.LblAlias.Text = "ALIAS"
        Me.LblAlias.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDataType
        '
        Me.LblDataType.AutoSize = True
        Me.LblDataType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDataType.Location = New System.Drawing.Point(34, 0)
        Me.LblDataType.Name = "LblDataType"
        Me.LblDataType.Size = New System.Drawing.Size(73, 28)
        Me.LblDataType.TabIndex = 28
        Me.LblDataType.Text = "DATA _TYPE"
        Me.LblDataType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 0)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(632, 127)
        Me.PnlBody.TabIndex = 28
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtAlias, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbDataType, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblIsConstant, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAlias, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDataType, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkIsConstant, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 55)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(607, 62)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CmbDataType
        '
        Me.CmbDataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDataType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbDataType.FormattingEnabled = True
        Me.CmbDataType.Location = New System.Drawing.Point(113, 3)
        Me.CmbDataType.Name = "CmbDataType"
        Me.CmbDataType.Size = New System.Drawing.Size(150, 21)
        Me.CmbDataType.TabIndex = 1
        '
        'LblIsConstant
        '
        Me.LblIsConstant.AutoSize = True
        Me.LblIsConstant.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblIsConstant.Location = New System.Drawing.Point(28, 28)
        Me.LblIsConstant.Name = "LblIsConstant"
        Me.LblIsConstant.Size = New System.Drawing.Size(79, 34)
        Me.LblIsConstant.TabIndex = 26
        Me.LblIsConstant.Text = "IS CONSTANT"
        Me.LblIsConstant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(345, 28)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 34)
        Me.LblState.TabIndex = 19
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(393, 31)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(150, 21)
        Me.CmbState.TabIndex = 4
        '
        'ChkIsConstant
        '
        Me.ChkIsConstant.AutoSize = True
        Me.ChkIsConstant.Location = New System.Drawing.Point(113, 38)
        Me.ChkIsConstant.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.ChkIsConstant.Name = "ChkIsConstant"
        Me.ChkIsConstant.Size = New System.Drawing.Size(54, 17)
        Me.ChkIsConstant.TabIndex = 3
        Me.ChkIsConstant.Text = "Query"
        Me.ChkIsConstant.UseVisualStyleBackColor = True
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 127)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(632, 24)
        Me.Panel3.TabIndex = 26
        '
        'CreateEditTmtRestOperandTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(632, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "CreateEditTmtRestOperandTypesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtRestOperandTypesForm"
        Me.PnlHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents TxtAlias As TextBox
    Friend WithEvents LblAlias As Label
    Friend WithEvents LblDataType As Label
    Friend WithEvents PnlBody As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CmbDataType As ComboBox
    Friend WithEvents LblIsConstant As Label
    Friend WithEvents LblState As Label
    Friend WithEvents CmbState As ComboBox
    Friend WithEvents ChkIsConstant As CheckBox
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents Panel3 As Panel
End Class
