<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditLabelSettingsForm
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.BtnQuery = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListAtributos = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListControls = New System.Windows.Forms.ListBox()
        Me.BtnAdicionar = New System.Windows.Forms.Button()
        Me.BtnRemover = New System.Windows.Forms.Button()
        Me.ListDetalle = New System.Windows.Forms.ListView()
        Me.Atributo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Control = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbEtiquetas = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(441, 329)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Cancel"
        '
        'BtnQuery
        '
        Me.BtnQuery.Location = New System.Drawing.Point(12, 27)
        Me.BtnQuery.Name = "BtnQuery"
        Me.BtnQuery.Size = New System.Drawing.Size(96, 23)
        Me.BtnQuery.TabIndex = 1
        Me.BtnQuery.Text = "Query Builder"
        Me.BtnQuery.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "* Seleccione cada par de (Atributo - Control) y haga click en adicionar."
        '
        'ListAtributos
        '
        Me.ListAtributos.FormattingEnabled = True
        Me.ListAtributos.Location = New System.Drawing.Point(12, 67)
        Me.ListAtributos.Name = "ListAtributos"
        Me.ListAtributos.Size = New System.Drawing.Size(275, 121)
        Me.ListAtributos.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Seleccione Atributo"
        '
        'ListControls
        '
        Me.ListControls.FormattingEnabled = True
        Me.ListControls.Location = New System.Drawing.Point(293, 67)
        Me.ListControls.Name = "ListControls"
        Me.ListControls.Size = New System.Drawing.Size(291, 121)
        Me.ListControls.TabIndex = 2
        '
        'BtnAdicionar
        '
        Me.BtnAdicionar.Location = New System.Drawing.Point(428, 194)
        Me.BtnAdicionar.Name = "BtnAdicionar"
        Me.BtnAdicionar.Size = New System.Drawing.Size(75, 23)
        Me.BtnAdicionar.TabIndex = 3
        Me.BtnAdicionar.Text = "Adicionar"
        Me.BtnAdicionar.UseVisualStyleBackColor = True
        '
        'BtnRemover
        '
        Me.BtnRemover.Location = New System.Drawing.Point(509, 194)
        Me.BtnRemover.Name = "BtnRemover"
        Me.BtnRemover.Size = New System.Drawing.Size(75, 23)
        Me.BtnRemover.TabIndex = 4
        Me.BtnRemover.Text = "Remover"
        Me.BtnRemover.UseVisualStyleBackColor = True
        '
        'ListDetalle
        '
        Me.ListDetalle.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Atributo, Me.Control})
        Me.ListDetalle.FullRowSelect = True
        Me.ListDetalle.Location = New System.Drawing.Point(15, 223)
        Me.ListDetalle.MultiSelect = False
        Me.ListDetalle.Name = "ListDetalle"
        Me.ListDetalle.Size = New System.Drawing.Size(569, 100)
        Me.ListDetalle.TabIndex = 5
        Me.ListDetalle.UseCompatibleStateImageBehavior = False
        Me.ListDetalle.View = System.Windows.Forms.View.Details
        '
        'Atributo
        '
        Me.Atributo.Text = "Atributo"
        Me.Atributo.Width = 274
        '
        'Control
        '
        Me.Control.Text = "Control"
        Me.Control.Width = 288
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(291, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Etiqueta:"
        '
        'CmbEtiquetas
        '
        Me.CmbEtiquetas.FormattingEnabled = True
        Me.CmbEtiquetas.Location = New System.Drawing.Point(346, 27)
        Me.CmbEtiquetas.Name = "CmbEtiquetas"
        Me.CmbEtiquetas.Size = New System.Drawing.Size(238, 21)
        Me.CmbEtiquetas.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(290, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Seleccione Control"
        '
        'EditarConfiguracionEtiquetaDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(599, 370)
        Me.Controls.Add(Me.ListAtributos)
        Me.Controls.Add(Me.ListControls)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbEtiquetas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListDetalle)
        Me.Controls.Add(Me.BtnRemover)
        Me.Controls.Add(Me.BtnAdicionar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnQuery)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditarConfiguracionEtiquetaDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editar Configuracion"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents BtnQuery As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListAtributos As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListControls As System.Windows.Forms.ListBox
    Friend WithEvents BtnAdicionar As System.Windows.Forms.Button
    Friend WithEvents BtnRemover As System.Windows.Forms.Button
    Friend WithEvents ListDetalle As System.Windows.Forms.ListView
    Friend WithEvents Atributo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Control As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbEtiquetas As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
