<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateEditMarginCustomerForm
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
        Me.BtnSearchCustomer = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtMarginManage = New System.Windows.Forms.TextBox()
        Me.lblMarginManage = New System.Windows.Forms.Label()
        Me.LblCustomerManage = New System.Windows.Forms.Label()
        Me.TxtCustomerManage = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSearchCustomer
        '
        Me.BtnSearchCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearchCustomer.Location = New System.Drawing.Point(283, 28)
        Me.BtnSearchCustomer.Name = "BtnSearchCustomer"
        Me.BtnSearchCustomer.Size = New System.Drawing.Size(34, 19)
        Me.BtnSearchCustomer.TabIndex = 28
        Me.BtnSearchCustomer.Text = "..."
        Me.BtnSearchCustomer.UseVisualStyleBackColor = True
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
        Me.Panel2.Size = New System.Drawing.Size(719, 26)
        Me.Panel2.TabIndex = 24
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Location = New System.Drawing.Point(597, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(63, 26)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Guardar"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Location = New System.Drawing.Point(660, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(59, 26)
        Me.BtnClose.TabIndex = 1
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
        Me.LblTitle.TabIndex = 2
        Me.LblTitle.Text = "Title"
        '
        'GrpSearch
        '
        Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpSearch.Location = New System.Drawing.Point(11, 49)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(696, 99)
        Me.GrpSearch.TabIndex = 39
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "GroupBox1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtMarginManage, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMarginManage, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomerManage, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCustomerManage, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnSearchCustomer, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(664, 66)
        Me.TableLayoutPanel1.TabIndex = 46
        '
        'TxtMarginManage
        '
        Me.TxtMarginManage.Location = New System.Drawing.Point(463, 3)
        Me.TxtMarginManage.Name = "TxtMarginManage"
        Me.TxtMarginManage.Size = New System.Drawing.Size(174, 20)
        Me.TxtMarginManage.TabIndex = 40
        '
        'lblMarginManage
        '
        Me.lblMarginManage.Location = New System.Drawing.Point(323, 0)
        Me.lblMarginManage.Name = "lblMarginManage"
        Me.lblMarginManage.Size = New System.Drawing.Size(134, 24)
        Me.lblMarginManage.TabIndex = 40
        Me.lblMarginManage.Text = "Nombre:"
        Me.lblMarginManage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomerManage
        '
        Me.LblCustomerManage.Location = New System.Drawing.Point(3, 0)
        Me.LblCustomerManage.Name = "LblCustomerManage"
        Me.LblCustomerManage.Size = New System.Drawing.Size(134, 24)
        Me.LblCustomerManage.TabIndex = 0
        Me.LblCustomerManage.Text = "Nombre:"
        Me.LblCustomerManage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCustomerManage
        '
        Me.TxtCustomerManage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCustomerManage.Location = New System.Drawing.Point(143, 3)
        Me.TxtCustomerManage.Name = "TxtCustomerManage"
        Me.TxtCustomerManage.Size = New System.Drawing.Size(174, 20)
        Me.TxtCustomerManage.TabIndex = 41
        '
        'CreateEditMarginCustomerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 322)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateEditMarginCustomerForm"
        Me.Text = "CreateEditMarginCustomerForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnSearchCustomer As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents GrpSearch As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblMarginManage As Label
    Friend WithEvents LblCustomerManage As Label
    Friend WithEvents TxtMarginManage As TextBox
    Friend WithEvents TxtCustomerManage As TextBox
End Class
