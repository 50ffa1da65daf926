<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditTmtItemCategoriesForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblRoot = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.CmbRoot = New System.Windows.Forms.ComboBox()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ChkRsni = New System.Windows.Forms.CheckBox()
        Me.ChkLot = New System.Windows.Forms.CheckBox()
        Me.ChkSerial = New System.Windows.Forms.CheckBox()
        Me.ChkCreatedDate = New System.Windows.Forms.CheckBox()
        Me.ChkExpiryDate = New System.Windows.Forms.CheckBox()
        Me.ChkWeighing = New System.Windows.Forms.CheckBox()
        Me.ChkOutboundSerial = New System.Windows.Forms.CheckBox()
        Me.GrpSearch.SuspendLayout()
        Me.SuspendLayout()
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(400, 20)
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSave.Location = New System.Drawing.Point(480, 6)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(80, 26)
        Me.BtnClose.Location = New System.Drawing.Point(566, 6)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(80, 26)
        Me.LblCode.Location = New System.Drawing.Point(10, 25)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(130, 20)
        Me.TxtCode.Location = New System.Drawing.Point(150, 22)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(174, 20)
        Me.LblName.Location = New System.Drawing.Point(10, 53)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(130, 20)
        Me.TxtName.Location = New System.Drawing.Point(150, 50)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(300, 20)
        Me.LblDescription.Location = New System.Drawing.Point(10, 81)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(130, 20)
        Me.TxtDescription.Location = New System.Drawing.Point(150, 78)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(460, 20)
        Me.LblRoot.Location = New System.Drawing.Point(10, 109)
        Me.LblRoot.Name = "LblRoot"
        Me.LblRoot.Size = New System.Drawing.Size(130, 20)
        Me.CmbRoot.Location = New System.Drawing.Point(150, 106)
        Me.CmbRoot.Name = "CmbRoot"
        Me.CmbRoot.Size = New System.Drawing.Size(300, 21)
        Me.CmbRoot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChkRsni.Location = New System.Drawing.Point(10, 138)
        Me.ChkRsni.Name = "ChkRsni"
        Me.ChkRsni.Size = New System.Drawing.Size(155, 22)
        Me.ChkLot.Location = New System.Drawing.Point(170, 138)
        Me.ChkLot.Name = "ChkLot"
        Me.ChkLot.Size = New System.Drawing.Size(155, 22)
        Me.ChkSerial.Location = New System.Drawing.Point(330, 138)
        Me.ChkSerial.Name = "ChkSerial"
        Me.ChkSerial.Size = New System.Drawing.Size(155, 22)
        Me.ChkCreatedDate.Location = New System.Drawing.Point(490, 138)
        Me.ChkCreatedDate.Name = "ChkCreatedDate"
        Me.ChkCreatedDate.Size = New System.Drawing.Size(155, 22)
        Me.ChkExpiryDate.Location = New System.Drawing.Point(10, 164)
        Me.ChkExpiryDate.Name = "ChkExpiryDate"
        Me.ChkExpiryDate.Size = New System.Drawing.Size(155, 22)
        Me.ChkWeighing.Location = New System.Drawing.Point(170, 164)
        Me.ChkWeighing.Name = "ChkWeighing"
        Me.ChkWeighing.Size = New System.Drawing.Size(155, 22)
        Me.ChkOutboundSerial.Location = New System.Drawing.Point(330, 164)
        Me.ChkOutboundSerial.Name = "ChkOutboundSerial"
        Me.ChkOutboundSerial.Size = New System.Drawing.Size(155, 22)
        Me.GrpSearch.Controls.Add(Me.LblCode)
        Me.GrpSearch.Controls.Add(Me.TxtCode)
        Me.GrpSearch.Controls.Add(Me.LblName)
        Me.GrpSearch.Controls.Add(Me.TxtName)
        Me.GrpSearch.Controls.Add(Me.LblDescription)
        Me.GrpSearch.Controls.Add(Me.TxtDescription)
        Me.GrpSearch.Controls.Add(Me.LblRoot)
        Me.GrpSearch.Controls.Add(Me.CmbRoot)
        Me.GrpSearch.Controls.Add(Me.ChkRsni)
        Me.GrpSearch.Controls.Add(Me.ChkLot)
        Me.GrpSearch.Controls.Add(Me.ChkSerial)
        Me.GrpSearch.Controls.Add(Me.ChkCreatedDate)
        Me.GrpSearch.Controls.Add(Me.ChkExpiryDate)
        Me.GrpSearch.Controls.Add(Me.ChkWeighing)
        Me.GrpSearch.Controls.Add(Me.ChkOutboundSerial)
        Me.GrpSearch.Location = New System.Drawing.Point(6, 40)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(640, 200)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 250)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.LblTitle)
        Me.Name = "CreateEditTmtItemCategoriesForm"
        Me.Text = "CreateEditTmtItemCategoriesForm"
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblRoot As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents CmbRoot As System.Windows.Forms.ComboBox
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ChkRsni As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLot As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSerial As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCreatedDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkExpiryDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWeighing As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOutboundSerial As System.Windows.Forms.CheckBox
End Class
