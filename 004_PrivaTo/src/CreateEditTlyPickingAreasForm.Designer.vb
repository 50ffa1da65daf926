<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTlyPickingAreasForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateEditTlyPickingAreasForm))
        Me.PnlBody = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.CmbSection = New System.Windows.Forms.ComboBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblSecondRound = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RbtNo = New System.Windows.Forms.RadioButton()
        Me.RbtYes = New System.Windows.Forms.RadioButton()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.PnlBody.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.TableLayoutPanel1.Controls.Add(Me.LblCode, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSection, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbSection, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblState, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbState, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSecondRound, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(835, 149)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(405, 56)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 28)
        Me.LblState.TabIndex = 11
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(453, 59)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(174, 21)
        Me.CmbState.TabIndex = 3
        '
        'LblSection
        '
        Me.LblSection.AutoSize = True
        Me.LblSection.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSection.Location = New System.Drawing.Point(73, 56)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(54, 28)
        Me.LblSection.TabIndex = 8
        Me.LblSection.Text = "SECTION"
        Me.LblSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSection
        '
        Me.CmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbSection.FormattingEnabled = True
        Me.CmbSection.Location = New System.Drawing.Point(133, 59)
        Me.CmbSection.Name = "CmbSection"
        Me.CmbSection.Size = New System.Drawing.Size(174, 21)
        Me.CmbSection.TabIndex = 2
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblName.Location = New System.Drawing.Point(89, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(38, 28)
        Me.LblName.TabIndex = 10
        Me.LblName.Text = "NAME"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtName, 2)
        Me.TxtName.Location = New System.Drawing.Point(133, 31)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(314, 20)
        Me.TxtName.TabIndex = 1
        '
        'LblSecondRound
        '
        Me.LblSecondRound.AutoSize = True
        Me.LblSecondRound.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSecondRound.Location = New System.Drawing.Point(32, 84)
        Me.LblSecondRound.Name = "LblSecondRound"
        Me.LblSecondRound.Size = New System.Drawing.Size(95, 28)
        Me.LblSecondRound.TabIndex = 15
        Me.LblSecondRound.Text = "SECOND ROUND"
        Me.LblSecondRound.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RbtNo)
        Me.Panel4.Controls.Add(Me.RbtYes)
        Me.Panel4.Location = New System.Drawing.Point(132, 86)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(186, 24)
        Me.Panel4.TabIndex = 17
        '
        'RbtNo
        '
        Me.RbtNo.AutoSize = True
        Me.RbtNo.Location = New System.Drawing.Point(54, 4)
        Me.RbtNo.Name = "RbtNo"
        Me.RbtNo.Size = New System.Drawing.Size(33, 17)
        Me.RbtNo.TabIndex = 17
        Me.RbtNo.TabStop = True
        Me.RbtNo.Text = "N"
        Me.RbtNo.UseVisualStyleBackColor = True
        '
        'RbtYes
        '
        Me.RbtYes.AutoSize = True
        Me.RbtYes.Location = New System.Drawing.Point(3, 3)
        Me.RbtYes.Name = "RbtYes"
        Me.RbtYes.Size = New System.Drawing.Size(32, 17)
        Me.RbtYes.TabIndex = 16
        Me.RbtYes.TabStop = True
        Me.RbtYes.Text = "Y"
        Me.RbtYes.UseVisualStyleBackColor = True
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
        Me.BtnSave.TabIndex = 6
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
        Me.BtnClose.TabIndex = 5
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
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCode.Location = New System.Drawing.Point(90, 0)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(37, 28)
        Me.LblCode.TabIndex = 18
        Me.LblCode.Text = "CODE"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(133, 3)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(174, 20)
        Me.TxtCode.TabIndex = 19
        '
        'CreateEditTlyPickingAreasForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlHeader)
        Me.Name = "CreateEditTlyPickingAreasForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CreateEditTlyPickingAreasForm"
        Me.PnlBody.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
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
    Friend WithEvents LblSection As System.Windows.Forms.Label
    Friend WithEvents CmbSection As System.Windows.Forms.ComboBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PnlHeader As System.Windows.Forms.Panel
    Friend WithEvents LblSecondRound As System.Windows.Forms.Label
    Friend WithEvents RbtYes As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RbtNo As System.Windows.Forms.RadioButton
    Friend WithEvents LblCode As Label
    Friend WithEvents TxtCode As TextBox
End Class
