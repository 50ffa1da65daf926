<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtInboundTypesForm_Mod
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTmtInboundTypesForm_Mod))
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbQaState = New System.Windows.Forms.ComboBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.chkIBT_SERIAL = New System.Windows.Forms.CheckBox()
        Me.chkIBT_LOT = New System.Windows.Forms.CheckBox()
        Me.chkIBT_EXPIRY_DATE = New System.Windows.Forms.CheckBox()
        Me.chkIBT_CREATED_DATE = New System.Windows.Forms.CheckBox()
        Me.LblQaState = New System.Windows.Forms.Label()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.PnlBody.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBody.Location = New System.Drawing.Point(0, 38)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(864, 200)
        Me.PnlBody.TabIndex = 22
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 195.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmbQaState, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCode, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCode, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIBT_SERIAL, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIBT_LOT, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIBT_EXPIRY_DATE, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIBT_CREATED_DATE, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblQaState, 0, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(835, 172)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'CmbQaState
        '
        Me.CmbQaState.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel1.SetColumnSpan(Me.CmbQaState, 2)
        Me.CmbQaState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbQaState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbQaState.FormattingEnabled = True
        Me.CmbQaState.Location = New System.Drawing.Point(133, 115)
        Me.CmbQaState.Name = "CmbQaState"
        Me.CmbQaState.Size = New System.Drawing.Size(314, 21)
        Me.CmbQaState.TabIndex = 23
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCode.Location = New System.Drawing.Point(90, 84)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(37, 28)
        Me.LblCode.TabIndex = 8
        Me.LblCode.Text = "CODE"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(89, 56)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(38, 28)
        Me.LblDescription.TabIndex = 10
        Me.LblDescription.Text = "NAME"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(405, 84)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 11
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(453, 87)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(184, 21)
        Me.CmbState.TabIndex = 3
        '
        'TxtDescription
        '
        Me.TxtDescription.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 2)
        Me.TxtDescription.Location = New System.Drawing.Point(133, 59)
        Me.TxtDescription.MaxLength = 128
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(314, 20)
        Me.TxtDescription.TabIndex = 1
        '
        'TxtCode
        '
        Me.TxtCode.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtCode.Location = New System.Drawing.Point(133, 87)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(184, 20)
        Me.TxtCode.TabIndex = 2
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = False
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(134, 2)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 13, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblDepotValue.Size = New System.Drawing.Size(173, 24)
        Me.LblDepotValue.TabIndex = 14
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(134, 30)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 13, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblOwnerValue.Size = New System.Drawing.Size(173, 24)
        Me.LblOwnerValue.TabIndex = 16
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(78, 28)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 15
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(83, 0)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 28)
        Me.LblDepot.TabIndex = 13
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkIBT_SERIAL
        '
        Me.chkIBT_SERIAL.AutoSize = True
        Me.chkIBT_SERIAL.Location = New System.Drawing.Point(643, 143)
        Me.chkIBT_SERIAL.Name = "chkIBT_SERIAL"
        Me.chkIBT_SERIAL.Size = New System.Drawing.Size(52, 17)
        Me.chkIBT_SERIAL.TabIndex = 20
        Me.chkIBT_SERIAL.Text = "Serial"
        Me.chkIBT_SERIAL.UseVisualStyleBackColor = True
        '
        'chkIBT_LOT
        '
        Me.chkIBT_LOT.AutoSize = True
        Me.chkIBT_LOT.Location = New System.Drawing.Point(453, 143)
        Me.chkIBT_LOT.Name = "chkIBT_LOT"
        Me.chkIBT_LOT.Size = New System.Drawing.Size(47, 17)
        Me.chkIBT_LOT.TabIndex = 19
        Me.chkIBT_LOT.Text = "Lote"
        Me.chkIBT_LOT.UseVisualStyleBackColor = True
        '
        'chkIBT_EXPIRY_DATE
        '
        Me.chkIBT_EXPIRY_DATE.AutoSize = True
        Me.chkIBT_EXPIRY_DATE.Location = New System.Drawing.Point(323, 143)
        Me.chkIBT_EXPIRY_DATE.Name = "chkIBT_EXPIRY_DATE"
        Me.chkIBT_EXPIRY_DATE.Size = New System.Drawing.Size(123, 17)
        Me.chkIBT_EXPIRY_DATE.TabIndex = 18
        Me.chkIBT_EXPIRY_DATE.Text = "Fecha de Expiración"
        Me.chkIBT_EXPIRY_DATE.UseVisualStyleBackColor = True
        '
        'chkIBT_CREATED_DATE
        '
        Me.chkIBT_CREATED_DATE.AutoSize = True
        Me.chkIBT_CREATED_DATE.Location = New System.Drawing.Point(133, 143)
        Me.chkIBT_CREATED_DATE.Name = "chkIBT_CREATED_DATE"
        Me.chkIBT_CREATED_DATE.Size = New System.Drawing.Size(116, 17)
        Me.chkIBT_CREATED_DATE.TabIndex = 17
        Me.chkIBT_CREATED_DATE.Text = "Fecha de Creación"
        Me.chkIBT_CREATED_DATE.UseVisualStyleBackColor = True
        '
        'LblQaState
        '
        Me.LblQaState.AutoSize = True
        Me.LblQaState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblQaState.Location = New System.Drawing.Point(70, 112)
        Me.LblQaState.Name = "LblQaState"
        Me.LblQaState.Size = New System.Drawing.Size(57, 28)
        Me.LblQaState.TabIndex = 21
        Me.LblQaState.Text = "QASTATE"
        Me.LblQaState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel3.Location = New System.Drawing.Point(0, 238)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 24)
        Me.Panel3.TabIndex = 20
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
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(131, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 32)
        Me.BtnSave.TabIndex = 5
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
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(564, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 32)
        Me.Panel2.TabIndex = 15
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Panel2)
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(864, 38)
        Me.PnlHeader.TabIndex = 21
        '
        'CreateEditTmtInboundTypesForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTmtInboundTypesForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTmtInboundTypesForm"
        Me.PnlBody.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents LblDepotValue As System.Windows.Forms.Label
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents chkIBT_CREATED_DATE As System.Windows.Forms.CheckBox
    Friend WithEvents chkIBT_EXPIRY_DATE As System.Windows.Forms.CheckBox
    Friend WithEvents chkIBT_LOT As System.Windows.Forms.CheckBox
    Friend WithEvents chkIBT_SERIAL As System.Windows.Forms.CheckBox
    Friend WithEvents CmbQaState As System.Windows.Forms.ComboBox
    Friend WithEvents LblQaState As System.Windows.Forms.Label
End Class
