<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AddTmtRulesForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddTmtRulesForm))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.LblFrom = New System.Windows.Forms.Label()
        Me.LblRule = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnAddTo = New System.Windows.Forms.Button()
        Me.BtnToSupr = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnAddFrom = New System.Windows.Forms.Button()
        Me.BtnFromSupr = New System.Windows.Forms.Button()
        Me.LblTo = New System.Windows.Forms.Label()
        Me.LblRuleValue = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnRulesSupr = New System.Windows.Forms.Button()
        Me.BtnRules = New System.Windows.Forms.Button()
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.DtpTo = New System.Windows.Forms.DateTimePicker()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblPathMenu)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 154)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(404, 24)
        Me.Panel3.TabIndex = 33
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
        'LblFrom
        '
        Me.LblFrom.AutoSize = True
        Me.LblFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblFrom.Location = New System.Drawing.Point(86, 28)
        Me.LblFrom.Name = "LblFrom"
        Me.LblFrom.Size = New System.Drawing.Size(38, 28)
        Me.LblFrom.TabIndex = 38
        Me.LblFrom.Text = "FROM"
        Me.LblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRule
        '
        Me.LblRule.AutoSize = True
        Me.LblRule.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblRule.Location = New System.Drawing.Point(88, 0)
        Me.LblRule.Name = "LblRule"
        Me.LblRule.Size = New System.Drawing.Size(36, 28)
        Me.LblRule.TabIndex = 4
        Me.LblRule.Text = "RULE"
        Me.LblRule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 127.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 173.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFrom, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRule, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRuleValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpFrom, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpTo, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 41)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(380, 83)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.BtnAddTo)
        Me.Panel6.Controls.Add(Me.BtnToSupr)
        Me.Panel6.Location = New System.Drawing.Point(303, 59)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(62, 21)
        Me.Panel6.TabIndex = 6
        '
        'BtnAddTo
        '
        Me.BtnAddTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAddTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnAddTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddTo.Location = New System.Drawing.Point(30, 0)
        Me.BtnAddTo.Name = "BtnAddTo"
        Me.BtnAddTo.Size = New System.Drawing.Size(30, 21)
        Me.BtnAddTo.TabIndex = 47
        Me.BtnAddTo.Text = "+"
        Me.BtnAddTo.UseVisualStyleBackColor = True
        Me.BtnAddTo.Visible = False
        '
        'BtnToSupr
        '
        Me.BtnToSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnToSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnToSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnToSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnToSupr.Location = New System.Drawing.Point(0, 0)
        Me.BtnToSupr.Name = "BtnToSupr"
        Me.BtnToSupr.Size = New System.Drawing.Size(30, 21)
        Me.BtnToSupr.TabIndex = 46
        Me.BtnToSupr.Text = "-"
        Me.BtnToSupr.UseVisualStyleBackColor = True
        Me.BtnToSupr.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnAddFrom)
        Me.Panel5.Controls.Add(Me.BtnFromSupr)
        Me.Panel5.Location = New System.Drawing.Point(303, 31)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(62, 22)
        Me.Panel5.TabIndex = 6
        '
        'BtnAddFrom
        '
        Me.BtnAddFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAddFrom.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnAddFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddFrom.Location = New System.Drawing.Point(30, 0)
        Me.BtnAddFrom.Name = "BtnAddFrom"
        Me.BtnAddFrom.Size = New System.Drawing.Size(30, 22)
        Me.BtnAddFrom.TabIndex = 46
        Me.BtnAddFrom.Text = "+"
        Me.BtnAddFrom.UseVisualStyleBackColor = True
        Me.BtnAddFrom.Visible = False
        '
        'BtnFromSupr
        '
        Me.BtnFromSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnFromSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnFromSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFromSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFromSupr.Location = New System.Drawing.Point(0, 0)
        Me.BtnFromSupr.Name = "BtnFromSupr"
        Me.BtnFromSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnFromSupr.TabIndex = 45
        Me.BtnFromSupr.Text = "-"
        Me.BtnFromSupr.UseVisualStyleBackColor = True
        Me.BtnFromSupr.Visible = False
        '
        'LblTo
        '
        Me.LblTo.AutoSize = True
        Me.LblTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTo.Location = New System.Drawing.Point(102, 56)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(22, 28)
        Me.LblTo.TabIndex = 39
        Me.LblTo.Text = "TO"
        Me.LblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRuleValue
        '
        Me.LblRuleValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRuleValue.AutoSize = False
        Me.LblRuleValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblRuleValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRuleValue.Location = New System.Drawing.Point(131, 2)
        Me.LblRuleValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblRuleValue.Name = "LblRuleValue"
        Me.LblRuleValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblRuleValue.Size = New System.Drawing.Size(165, 24)
        Me.LblRuleValue.TabIndex = 40
        Me.LblRuleValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnRulesSupr)
        Me.Panel1.Controls.Add(Me.BtnRules)
        Me.Panel1.Location = New System.Drawing.Point(302, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(37, 24)
        Me.Panel1.TabIndex = 41
        '
        'BtnRulesSupr
        '
        Me.BtnRulesSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRulesSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRulesSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRulesSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRulesSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnRulesSupr.Name = "BtnRulesSupr"
        Me.BtnRulesSupr.Size = New System.Drawing.Size(30, 24)
        Me.BtnRulesSupr.TabIndex = 34
        Me.BtnRulesSupr.Text = "-"
        Me.BtnRulesSupr.UseVisualStyleBackColor = True
        Me.BtnRulesSupr.Visible = False
        '
        'BtnRules
        '
        Me.BtnRules.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRules.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnRules.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRules.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRules.Location = New System.Drawing.Point(0, 0)
        Me.BtnRules.Name = "BtnRules"
        Me.BtnRules.Size = New System.Drawing.Size(30, 24)
        Me.BtnRules.TabIndex = 33
        Me.BtnRules.Text = "..."
        Me.BtnRules.UseVisualStyleBackColor = True
        '
        'DtpFrom
        '
        Me.DtpFrom.Enabled = False
        Me.DtpFrom.Location = New System.Drawing.Point(130, 31)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(167, 20)
        Me.DtpFrom.TabIndex = 42
        '
        'DtpTo
        '
        Me.DtpTo.Enabled = False
        Me.DtpTo.Location = New System.Drawing.Point(130, 59)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(167, 20)
        Me.DtpTo.TabIndex = 43
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(404, 146)
        Me.PanelHeader.TabIndex = 34
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 32)
        Me.Panel2.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnSave)
        Me.Panel4.Controls.Add(Me.BtnClose)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(223, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(173, 32)
        Me.Panel4.TabIndex = 5
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(4, 0)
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
        Me.BtnClose.Location = New System.Drawing.Point(91, 0)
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
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.LblTitle.Size = New System.Drawing.Size(43, 26)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddTmtRulesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(404, 178)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "AddTmtRulesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AddTmtRulesForm"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents LblFrom As Label
    Friend WithEvents LblRule As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents LblTo As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblRuleValue As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnRulesSupr As Button
    Friend WithEvents BtnRules As Button
    Friend WithEvents DtpFrom As DateTimePicker
    Friend WithEvents DtpTo As DateTimePicker
    Friend WithEvents Panel5 As Panel
    Friend WithEvents BtnAddFrom As Button
    Friend WithEvents BtnFromSupr As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents BtnAddTo As Button
    Friend WithEvents BtnToSupr As Button
End Class
