<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerateTinLpnsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerateTinLpnsForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.ChkPrint = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStateValue = New System.Windows.Forms.Label()
        Me.CmbLpnTypes = New System.Windows.Forms.ComboBox()
        Me.LblLpnType = New System.Windows.Forms.Label()
        Me.LblLpnState = New System.Windows.Forms.Label()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.TxtQty = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.GrpHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 32)
        Me.Panel2.TabIndex = 17
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(219, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(177, 32)
        Me.Panel1.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(8, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(95, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 21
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
        Me.Panel3.Location = New System.Drawing.Point(0, 180)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(396, 24)
        Me.Panel3.TabIndex = 27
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
        Me.PnlBody.Controls.Add(Me.GrpHeader)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 32)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Padding = New System.Windows.Forms.Padding(8)
        Me.PnlBody.Size = New System.Drawing.Size(396, 148)
        Me.PnlBody.TabIndex = 28
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.ChkPrint)
        Me.GrpHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpHeader.Location = New System.Drawing.Point(8, 8)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(380, 132)
        Me.GrpHeader.TabIndex = 2
        Me.GrpHeader.TabStop = False
        Me.GrpHeader.Text = "Header Group"
        '
        'ChkPrint
        '
        Me.ChkPrint.AutoSize = True
        Me.ChkPrint.Checked = True
        Me.ChkPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPrint.Location = New System.Drawing.Point(8, 110)
        Me.ChkPrint.Name = "ChkPrint"
        Me.ChkPrint.Size = New System.Drawing.Size(59, 17)
        Me.ChkPrint.TabIndex = 6
        Me.ChkPrint.Text = "PRINT"
        Me.ChkPrint.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 246.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblStateValue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLpnTypes, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpnType, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpnState, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblQty, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtQty, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(366, 85)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblStateValue
        '
        Me.LblStateValue.AutoSize = False
        Me.LblStateValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblStateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStateValue.Location = New System.Drawing.Point(124, 58)
        Me.LblStateValue.Margin = New System.Windows.Forms.Padding(4, 2, 12, 2)
        Me.LblStateValue.Name = "LblStateValue"
        Me.LblStateValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblStateValue.Size = New System.Drawing.Size(175, 25)
        Me.LblStateValue.TabIndex = 27
        Me.LblStateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbLpnTypes
        '
        Me.CmbLpnTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLpnTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbLpnTypes.FormattingEnabled = True
        Me.CmbLpnTypes.Location = New System.Drawing.Point(123, 3)
        Me.CmbLpnTypes.Name = "CmbLpnTypes"
        Me.CmbLpnTypes.Size = New System.Drawing.Size(175, 21)
        Me.CmbLpnTypes.TabIndex = 26
        '
        'LblLpnType
        '
        Me.LblLpnType.AutoSize = True
        Me.LblLpnType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnType.Location = New System.Drawing.Point(82, 0)
        Me.LblLpnType.Name = "LblLpnType"
        Me.LblLpnType.Size = New System.Drawing.Size(35, 28)
        Me.LblLpnType.TabIndex = 12
        Me.LblLpnType.Text = "TYPE"
        Me.LblLpnType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLpnState
        '
        Me.LblLpnState.AutoSize = True
        Me.LblLpnState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnState.Location = New System.Drawing.Point(75, 56)
        Me.LblLpnState.Name = "LblLpnState"
        Me.LblLpnState.Size = New System.Drawing.Size(42, 29)
        Me.LblLpnState.TabIndex = 25
        Me.LblLpnState.Text = "STATE"
        Me.LblLpnState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblQty
        '
        Me.LblQty.AutoSize = True
        Me.LblQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblQty.Location = New System.Drawing.Point(88, 28)
        Me.LblQty.Name = "LblQty"
        Me.LblQty.Size = New System.Drawing.Size(29, 28)
        Me.LblQty.TabIndex = 6
        Me.LblQty.Text = "QTY"
        Me.LblQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtQty
        '
        Me.TxtQty.Location = New System.Drawing.Point(123, 31)
        Me.TxtQty.MaxLength = 4
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.Size = New System.Drawing.Size(87, 20)
        Me.TxtQty.TabIndex = 1
        '
        'GenerateTinLpnsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(396, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "GenerateTinLpnsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GenerateTinLpnsForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlBody.ResumeLayout(False)
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents PnlBody As Panel
    Friend WithEvents GrpHeader As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblQty As Label
    Friend WithEvents LblLpnType As Label
    Friend WithEvents TxtQty As TextBox
    Friend WithEvents LblLpnState As Label
    Friend WithEvents CmbLpnTypes As ComboBox
    Friend WithEvents LblStateValue As Label
    Friend WithEvents ChkPrint As CheckBox
End Class
