<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditExpnMarginCstItemsForm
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
        Me.LblMarginValue = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrpClientSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCustomer = New System.Windows.Forms.TextBox()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GrpProductSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtProduct = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.GrbMarginValue = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtMarginValue = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.GrpClientSearch.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GrpProductSearch.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GrbMarginValue.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblMarginValue
        '
        Me.LblMarginValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMarginValue.Location = New System.Drawing.Point(3, 0)
        Me.LblMarginValue.Name = "LblMarginValue"
        Me.LblMarginValue.Size = New System.Drawing.Size(134, 24)
        Me.LblMarginValue.TabIndex = 18
        Me.LblMarginValue.Text = "Margin Value:"
        Me.LblMarginValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnSave)
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(672, 26)
        Me.Panel2.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(550, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 26)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "Guardar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(613, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(59, 26)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "Cerrar"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 3)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Title"
        '
        'GrpClientSearch
        '
        Me.GrpClientSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpClientSearch.Location = New System.Drawing.Point(14, 41)
        Me.GrpClientSearch.Name = "GrpClientSearch"
        Me.GrpClientSearch.Size = New System.Drawing.Size(656, 91)
        Me.GrpClientSearch.TabIndex = 0
        Me.GrpClientSearch.TabStop = False
        Me.GrpClientSearch.Text = "Cliente"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCustomer, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomer, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 18)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel1.TabIndex = 48
        '
        'TxtCustomer
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtCustomer, 3)
        Me.TxtCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCustomer.Location = New System.Drawing.Point(143, 31)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.ReadOnly = True
        Me.TxtCustomer.Size = New System.Drawing.Size(494, 20)
        Me.TxtCustomer.TabIndex = 3
        '
        'LblId
        '
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblId.Location = New System.Drawing.Point(3, 0)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(134, 28)
        Me.LblId.TabIndex = 30
        Me.LblId.Text = "id"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomer
        '
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCustomer.Location = New System.Drawing.Point(3, 28)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(134, 22)
        Me.LblCustomer.TabIndex = 15
        Me.LblCustomer.Text = "Name:"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TxtId)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(143, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(174, 22)
        Me.Panel4.TabIndex = 31
        '
        'TxtId
        '
        Me.TxtId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtId.Location = New System.Drawing.Point(0, 0)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.ReadOnly = True
        Me.TxtId.Size = New System.Drawing.Size(143, 20)
        Me.TxtId.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Location = New System.Drawing.Point(143, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GrpProductSearch
        '
        Me.GrpProductSearch.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpProductSearch.Location = New System.Drawing.Point(12, 154)
        Me.GrpProductSearch.Name = "GrpProductSearch"
        Me.GrpProductSearch.Size = New System.Drawing.Size(745, 73)
        Me.GrpProductSearch.TabIndex = 4
        Me.GrpProductSearch.TabStop = False
        Me.GrpProductSearch.Text = "Product"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtProduct, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblName, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 22)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(722, 51)
        Me.TableLayoutPanel2.TabIndex = 48
        '
        'TxtProduct
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtProduct, 3)
        Me.TxtProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProduct.Location = New System.Drawing.Point(143, 27)
        Me.TxtProduct.Name = "TxtProduct"
        Me.TxtProduct.ReadOnly = True
        Me.TxtProduct.Size = New System.Drawing.Size(494, 20)
        Me.TxtProduct.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtSku)
        Me.Panel5.Controls.Add(Me.BtnSearch)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(143, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(174, 18)
        Me.Panel5.TabIndex = 31
        '
        'TxtSku
        '
        Me.TxtSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSku.Location = New System.Drawing.Point(0, 0)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.ReadOnly = True
        Me.TxtSku.Size = New System.Drawing.Size(143, 20)
        Me.TxtSku.TabIndex = 1
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Location = New System.Drawing.Point(143, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(31, 18)
        Me.BtnSearch.TabIndex = 2
        Me.BtnSearch.Text = "..."
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSku.Location = New System.Drawing.Point(3, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(134, 24)
        Me.LblSku.TabIndex = 30
        Me.LblSku.Text = "Sku:"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Location = New System.Drawing.Point(3, 24)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(134, 24)
        Me.LblName.TabIndex = 15
        Me.LblName.Text = "Name:"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrbMarginValue
        '
        Me.GrbMarginValue.Controls.Add(Me.TableLayoutPanel3)
        Me.GrbMarginValue.Location = New System.Drawing.Point(11, 256)
        Me.GrbMarginValue.Name = "GrbMarginValue"
        Me.GrbMarginValue.Size = New System.Drawing.Size(745, 73)
        Me.GrbMarginValue.TabIndex = 5
        Me.GrbMarginValue.TabStop = False
        Me.GrbMarginValue.Text = "Magen de Valor"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblMarginValue, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 22)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(722, 51)
        Me.TableLayoutPanel3.TabIndex = 48
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtMarginValue)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(143, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(174, 18)
        Me.Panel1.TabIndex = 31
        '
        'TxtMarginValue
        '
        Me.TxtMarginValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMarginValue.Location = New System.Drawing.Point(0, 0)
        Me.TxtMarginValue.Name = "TxtMarginValue"
        Me.TxtMarginValue.Size = New System.Drawing.Size(174, 20)
        Me.TxtMarginValue.TabIndex = 0
        '
        'CreateEditExpnMarginCstItemsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 355)
        Me.Controls.Add(Me.GrbMarginValue)
        Me.Controls.Add(Me.GrpProductSearch)
        Me.Controls.Add(Me.GrpClientSearch)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateEditExpnMarginCstItemsForm"
        Me.Text = "CreateEditExpnMarginCstItemsForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GrpClientSearch.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GrpProductSearch.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GrbMarginValue.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblMarginValue As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents GrpClientSearch As GroupBox
    Friend WithEvents TxtId As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TxtCustomer As TextBox
    Friend WithEvents LblId As Label
    Friend WithEvents LblCustomer As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents GrpProductSearch As GroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TxtProduct As TextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents BtnSearch As Button
    Friend WithEvents LblSku As Label
    Friend WithEvents LblName As Label
    Friend WithEvents GrbMarginValue As GroupBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TxtMarginValue As TextBox
End Class
