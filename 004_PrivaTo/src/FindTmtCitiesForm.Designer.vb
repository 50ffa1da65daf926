<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindTmtCitiesForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblUid = New System.Windows.Forms.Label()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.BtnAccept = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LblUid.Location = New System.Drawing.Point(12, 15)
        Me.LblUid.Size = New System.Drawing.Size(90, 20)
        Me.TxtUid.Location = New System.Drawing.Point(105, 12)
        Me.TxtUid.Size = New System.Drawing.Size(120, 20)
        Me.LblName.Location = New System.Drawing.Point(240, 15)
        Me.LblName.Size = New System.Drawing.Size(70, 20)
        Me.TxtName.Location = New System.Drawing.Point(315, 12)
        Me.TxtName.Size = New System.Drawing.Size(180, 20)
        Me.BtnSearch.Location = New System.Drawing.Point(505, 10)
        Me.BtnSearch.Size = New System.Drawing.Size(85, 24)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Size = New System.Drawing.Size(578, 260)
        Me.BtnAccept.Location = New System.Drawing.Point(414, 315)
        Me.BtnAccept.Size = New System.Drawing.Size(85, 26)
        Me.BtnCancel.Location = New System.Drawing.Point(505, 315)
        Me.BtnCancel.Size = New System.Drawing.Size(85, 26)
        Me.AcceptButton = Me.BtnSearch
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(602, 352)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblUid, Me.TxtUid, Me.LblName, Me.TxtName, Me.BtnSearch, Me.DataGridView1, Me.BtnAccept, Me.BtnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FindTmtCitiesForm"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblUid As System.Windows.Forms.Label
    Friend WithEvents TxtUid As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAccept As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
