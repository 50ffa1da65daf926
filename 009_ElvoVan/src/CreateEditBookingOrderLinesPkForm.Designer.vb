<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditBookingOrderLinesPkForm
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.LblOrderValue = New System.Windows.Forms.Label()
        Me.LblItem = New System.Windows.Forms.Label()
        Me.LblItemValue = New System.Windows.Forms.Label()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.LblQtyValue = New System.Windows.Forms.Label()
        Me.LblCriteria = New System.Windows.Forms.Label()
        Me.CmbCriteria = New System.Windows.Forms.ComboBox()
        Me.TxtValue = New System.Windows.Forms.TextBox()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.DgvLpnItems = New System.Windows.Forms.DataGridView()
        Me.LblQtyToBook = New System.Windows.Forms.Label()
        Me.TxtQty = New System.Windows.Forms.TextBox()
        Me.BtnBook = New System.Windows.Forms.Button()
        Me.DgvBookings = New System.Windows.Forms.DataGridView()
        Me.BtnRelease = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        CType(Me.DgvLpnItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.TabIndex = 0
        '
        'LblOrder / LblItem / LblQty and their values
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Location = New System.Drawing.Point(12, 42)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrderValue.AutoSize = True
        Me.LblOrderValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblOrderValue.Location = New System.Drawing.Point(210, 42)
        Me.LblOrderValue.Name = "LblOrderValue"
        Me.LblItem.AutoSize = True
        Me.LblItem.Location = New System.Drawing.Point(12, 64)
        Me.LblItem.Name = "LblItem"
        Me.LblItemValue.AutoSize = True
        Me.LblItemValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblItemValue.Location = New System.Drawing.Point(210, 64)
        Me.LblItemValue.Name = "LblItemValue"
        Me.LblQty.AutoSize = True
        Me.LblQty.Location = New System.Drawing.Point(12, 86)
        Me.LblQty.Name = "LblQty"
        Me.LblQtyValue.AutoSize = True
        Me.LblQtyValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblQtyValue.Location = New System.Drawing.Point(210, 86)
        Me.LblQtyValue.Name = "LblQtyValue"
        '
        'LblCriteria, CmbCriteria, TxtValue, BtnSearch
        '
        Me.LblCriteria.AutoSize = True
        Me.LblCriteria.Location = New System.Drawing.Point(12, 117)
        Me.LblCriteria.Name = "LblCriteria"
        Me.CmbCriteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCriteria.Location = New System.Drawing.Point(210, 114)
        Me.CmbCriteria.Name = "CmbCriteria"
        Me.CmbCriteria.Size = New System.Drawing.Size(150, 21)
        Me.CmbCriteria.TabIndex = 1
        Me.TxtValue.Location = New System.Drawing.Point(370, 114)
        Me.TxtValue.Name = "TxtValue"
        Me.TxtValue.Size = New System.Drawing.Size(200, 20)
        Me.TxtValue.TabIndex = 2
        Me.BtnSearch.Location = New System.Drawing.Point(580, 112)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(90, 24)
        Me.BtnSearch.TabIndex = 3
        '
        'DgvLpnItems: the stock free to book
        '
        Me.DgvLpnItems.AllowUserToAddRows = False
        Me.DgvLpnItems.AllowUserToDeleteRows = False
        Me.DgvLpnItems.ReadOnly = True
        Me.DgvLpnItems.MultiSelect = False
        Me.DgvLpnItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvLpnItems.Location = New System.Drawing.Point(12, 144)
        Me.DgvLpnItems.Name = "DgvLpnItems"
        Me.DgvLpnItems.Size = New System.Drawing.Size(760, 170)
        Me.DgvLpnItems.TabIndex = 4
        '
        'LblQtyToBook, TxtQty, BtnBook
        '
        Me.LblQtyToBook.AutoSize = True
        Me.LblQtyToBook.Location = New System.Drawing.Point(12, 327)
        Me.LblQtyToBook.Name = "LblQtyToBook"
        Me.TxtQty.Location = New System.Drawing.Point(210, 324)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.Size = New System.Drawing.Size(100, 20)
        Me.TxtQty.TabIndex = 5
        Me.BtnBook.Location = New System.Drawing.Point(320, 322)
        Me.BtnBook.Name = "BtnBook"
        Me.BtnBook.Size = New System.Drawing.Size(110, 24)
        Me.BtnBook.TabIndex = 6
        '
        'DgvBookings: what is booked
        '
        Me.DgvBookings.AllowUserToAddRows = False
        Me.DgvBookings.AllowUserToDeleteRows = False
        Me.DgvBookings.ReadOnly = True
        Me.DgvBookings.MultiSelect = False
        Me.DgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvBookings.Location = New System.Drawing.Point(12, 356)
        Me.DgvBookings.Name = "DgvBookings"
        Me.DgvBookings.Size = New System.Drawing.Size(760, 140)
        Me.DgvBookings.TabIndex = 7
        '
        'BtnRelease, BtnClose
        '
        Me.BtnRelease.Location = New System.Drawing.Point(12, 506)
        Me.BtnRelease.Name = "BtnRelease"
        Me.BtnRelease.Size = New System.Drawing.Size(110, 26)
        Me.BtnRelease.TabIndex = 8
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnClose.Location = New System.Drawing.Point(672, 506)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(100, 26)
        Me.BtnClose.TabIndex = 9
        '
        'CreateEditBookingOrderLinesPkForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 544)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblTitle, Me.LblOrder, Me.LblOrderValue, Me.LblItem, Me.LblItemValue, Me.LblQty, Me.LblQtyValue,
            Me.LblCriteria, Me.CmbCriteria, Me.TxtValue, Me.BtnSearch, Me.DgvLpnItems, Me.LblQtyToBook, Me.TxtQty, Me.BtnBook, Me.DgvBookings, Me.BtnRelease, Me.BtnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateEditBookingOrderLinesPkForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.DgvLpnItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblOrder As System.Windows.Forms.Label
    Friend WithEvents LblOrderValue As System.Windows.Forms.Label
    Friend WithEvents LblItem As System.Windows.Forms.Label
    Friend WithEvents LblItemValue As System.Windows.Forms.Label
    Friend WithEvents LblQty As System.Windows.Forms.Label
    Friend WithEvents LblQtyValue As System.Windows.Forms.Label
    Friend WithEvents LblCriteria As System.Windows.Forms.Label
    Friend WithEvents CmbCriteria As System.Windows.Forms.ComboBox
    Friend WithEvents TxtValue As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents DgvLpnItems As System.Windows.Forms.DataGridView
    Friend WithEvents LblQtyToBook As System.Windows.Forms.Label
    Friend WithEvents TxtQty As System.Windows.Forms.TextBox
    Friend WithEvents BtnBook As System.Windows.Forms.Button
    Friend WithEvents DgvBookings As System.Windows.Forms.DataGridView
    Friend WithEvents BtnRelease As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
