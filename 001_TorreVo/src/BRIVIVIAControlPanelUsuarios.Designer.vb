<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CCLControlPanelUsuarios
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.pnlEstadoConexion = New System.Windows.Forms.Panel()
        Me.pnlColorTarea = New System.Windows.Forms.Panel()
        Me.lblPuntaje = New System.Windows.Forms.Label()
        Me.lblNombreUsuario = New System.Windows.Forms.Label()
        Me.lblNombreDetalle = New System.Windows.Forms.Label()
        Me.lblDescripcionDetalle = New System.Windows.Forms.Label()
        Me.pnlColorTarea.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEstadoConexion
        '
        Me.pnlEstadoConexion.BackColor = System.Drawing.Color.Lime
        Me.pnlEstadoConexion.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEstadoConexion.Location = New System.Drawing.Point(0, 0)
        Me.pnlEstadoConexion.Name = "pnlEstadoConexion"
        Me.pnlEstadoConexion.Size = New System.Drawing.Size(5, 41)
        Me.pnlEstadoConexion.TabIndex = 3
        '
        'pnlColorTarea
        '
        Me.pnlColorTarea.BackColor = System.Drawing.Color.Brown
        Me.pnlColorTarea.Controls.Add(Me.lblPuntaje)
        Me.pnlColorTarea.Location = New System.Drawing.Point(5, 0)
        Me.pnlColorTarea.Name = "pnlColorTarea"
        Me.pnlColorTarea.Size = New System.Drawing.Size(38, 38)
        Me.pnlColorTarea.TabIndex = 4
        '
        'lblPuntaje
        '
        Me.lblPuntaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPuntaje.ForeColor = System.Drawing.Color.White
        Me.lblPuntaje.Location = New System.Drawing.Point(-1, 6)
        Me.lblPuntaje.Name = "lblPuntaje"
        Me.lblPuntaje.Size = New System.Drawing.Size(35, 18)
        Me.lblPuntaje.TabIndex = 0
        Me.lblPuntaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNombreUsuario
        '
        Me.lblNombreUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNombreUsuario.Location = New System.Drawing.Point(45, 1)
        Me.lblNombreUsuario.Name = "lblNombreUsuario"
        Me.lblNombreUsuario.Size = New System.Drawing.Size(169, 26)
        Me.lblNombreUsuario.TabIndex = 5
        Me.lblNombreUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombreDetalle
        '
        Me.lblNombreDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreDetalle.Location = New System.Drawing.Point(44, 25)
        Me.lblNombreDetalle.Name = "lblNombreDetalle"
        Me.lblNombreDetalle.Size = New System.Drawing.Size(66, 11)
        Me.lblNombreDetalle.TabIndex = 6
        Me.lblNombreDetalle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescripcionDetalle
        '
        Me.lblDescripcionDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionDetalle.Location = New System.Drawing.Point(110, 25)
        Me.lblDescripcionDetalle.Name = "lblDescripcionDetalle"
        Me.lblDescripcionDetalle.Size = New System.Drawing.Size(72, 11)
        Me.lblDescripcionDetalle.TabIndex = 7
        Me.lblDescripcionDetalle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ControlPanelUsuariosBRIVIVIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblDescripcionDetalle)
        Me.Controls.Add(Me.lblNombreDetalle)
        Me.Controls.Add(Me.lblNombreUsuario)
        Me.Controls.Add(Me.pnlColorTarea)
        Me.Controls.Add(Me.pnlEstadoConexion)
        Me.Name = "ControlPanelUsuariosBRIVIVIA"
        Me.Size = New System.Drawing.Size(217, 41)
        Me.pnlColorTarea.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlEstadoConexion As System.Windows.Forms.Panel
    Friend WithEvents pnlColorTarea As System.Windows.Forms.Panel
    Friend WithEvents lblPuntaje As System.Windows.Forms.Label
    Friend WithEvents lblNombreUsuario As System.Windows.Forms.Label
    Friend WithEvents lblNombreDetalle As System.Windows.Forms.Label
    Friend WithEvents lblDescripcionDetalle As System.Windows.Forms.Label

End Class
