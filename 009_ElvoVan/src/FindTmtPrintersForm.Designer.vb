<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FindTmtPrintersForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("TSC_TTP-2410M_PRO", 0)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("TSC_TTP-346M_PRO", 1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindTmtPrintersForm))
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.LstPrinters = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TmtPrintersTitle = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(304, 258)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "Cancelar"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(385, 258)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "Aceptar"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'LstPrinters
        '
        Me.LstPrinters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPrinters.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3, ListViewItem4})
        Me.LstPrinters.LargeImageList = Me.ImageList1
        Me.LstPrinters.Location = New System.Drawing.Point(12, 29)
        Me.LstPrinters.MultiSelect = False
        Me.LstPrinters.Name = "LstPrinters"
        Me.LstPrinters.Size = New System.Drawing.Size(448, 223)
        Me.LstPrinters.TabIndex = 2
        Me.LstPrinters.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "printer.png")
        Me.ImageList1.Images.SetKeyName(1, "default_printer.png")
        '
        'TmtPrintersTitle
        '
        Me.TmtPrintersTitle.AutoSize = True
        Me.TmtPrintersTitle.Location = New System.Drawing.Point(13, 13)
        Me.TmtPrintersTitle.Name = "TmtPrintersTitle"
        Me.TmtPrintersTitle.Size = New System.Drawing.Size(160, 13)
        Me.TmtPrintersTitle.TabIndex = 3
        Me.TmtPrintersTitle.Text = "Seleccione la impresora a utilizar"
        '
        'FindTmtPrintersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(472, 293)
        Me.Controls.Add(Me.TmtPrintersTitle)
        Me.Controls.Add(Me.LstPrinters)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Name = "FindTmtPrintersForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impresora"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents LstPrinters As ListView
    Friend WithEvents TmtPrintersTitle As Label
    Friend WithEvents ImageList1 As ImageList
End Class
