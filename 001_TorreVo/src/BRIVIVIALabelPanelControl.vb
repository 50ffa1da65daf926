' Builds a vertical list of BRIVIVIALabelDescriptionControl rows and tracks the strategy id of the
' highlighted row. AgregarLabel creates each row, highlights it when asked and wires its
' BRIVIVIAClick to SeleccionarEstrategia. A click resets the rows to their default colors and then
' highlights the clicked row. BRIVIVIAStrategySelecctionId reports the stored id, and it keeps the
' id of the most recent selection.
Imports System.Windows.Forms
Public Class BRIVIVIALabelPanelControl

    Public Sub New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds 0 until a row is added as selected or is clicked. A row whose own id is 0 cannot be
    ''' told apart from having no selection.
    ''' </summary>
    Private _StrategySelectionId As Integer = 0
    Public ReadOnly Property BRIVIVIAStrategySelecctionId() As Integer
        Get
            Return _StrategySelectionId
        End Get

    End Property

    ''' <summary>
    ''' Refers only to the row most recently created. The rows themselves are held by Controls.
    ''' </summary>
    Private lblEstrategia As BRIVIVIALabelDescriptionControl = Nothing

    ''' <summary>
    ''' BRIVIVIAStrategyID is Integer, so an Id outside the Integer range throws. The error is then
    ''' shown and that row is not added.
    ''' </summary>
    Public Sub AgregarLabel(ByVal Id As Long, ByVal Nombre As String, ByVal Descripcion As String, ByVal Seleccionado As Boolean)
        Try
            lblEstrategia = New BRIVIVIALabelDescriptionControl(Nombre, Descripcion)
            lblEstrategia.Dock = DockStyle.Top
            ' The flag starts as False and becomes True only in the selected branch below.
            lblEstrategia.BRIVIVIASeleccionado = False
            lblEstrategia.BRIVIVIAStrategyID = Id
            ' The row does not paint itself, so the selection colors are set directly on both
            ' child labels. If several rows are added as selected, all stay highlighted, and the
            ' stored id is that of the last one.
            If Seleccionado Then
                lblEstrategia.lblNombre.BackColor = lblEstrategia.BRIVIVIAColorSeleccion
                lblEstrategia.lblNombre.ForeColor = lblEstrategia.BRIVIVIAColorSeleccionTexto
                lblEstrategia.lblDescripcion.BackColor = lblEstrategia.BRIVIVIAColorSeleccion
                lblEstrategia.lblDescripcion.ForeColor = lblEstrategia.BRIVIVIAColorSeleccionTexto
                lblEstrategia.BRIVIVIASeleccionado = True
                _StrategySelectionId = lblEstrategia.BRIVIVIAStrategyID

            End If
            ' Each row gets its own subscription. No row is removed here, so the handler is never
            ' detached.
            AddHandler lblEstrategia.BRIVIVIAClick, AddressOf SeleccionarEstrategia
            Me.Controls.Add(lblEstrategia)

        Catch ex As Exception
            ' If creation fails, the error is shown and the row is never added to Controls.
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every child must be a BRIVIVIALabelDescriptionControl, or DirectCast throws. All rows are
    ''' cleared first, and then the clicked sender is highlighted.
    ''' </summary>
    Private Sub SeleccionarEstrategia(ByVal sender As Object, ByVal e As EventArgs)
        Try
            For i = 0 To Me.Controls.Count - 1
                ' Only rows whose name background differs from the default are reset. A row with a
                ' default name background keeps any other colors it was given.
                If DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIANombreLabel.BackColor <> DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIAColorDefecto Then
                    DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIANombreLabel.BackColor = DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIAColorDefecto
                    DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIANombreLabel.ForeColor = DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIAColorDefectoNombreTexto
                    DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIADescripcionLabel.BackColor = DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIAColorDefecto
                    DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIADescripcionLabel.ForeColor = DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIAColorDefectoTexto
                  
                End If

                ' Every row's flag is cleared, even when its colors were left as they were.
                DirectCast(Me.Controls(i), BRIVIVIALabelDescriptionControl).BRIVIVIASeleccionado = False
            Next

            ' The sender is the row itself, because the row raises BRIVIVIAClick with Me.
            DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIANombreLabel.BackColor = DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIAColorSeleccion
            DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIANombreLabel.ForeColor = DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIAColorSeleccionTexto
            DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIADescripcionLabel.BackColor = DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIAColorSeleccion
            DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIADescripcionLabel.ForeColor = DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIAColorSeleccionTexto
            DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIASeleccionado = True
            ' Example: clicking the row added with Id 7 makes BRIVIVIAStrategySelecctionId return
            ' 7.
            _StrategySelectionId = DirectCast(sender, BRIVIVIALabelDescriptionControl).BRIVIVIAStrategyID

        Catch ex As Exception
            ' The error goes back to the clicked row's _Click, which throws it again.
            Throw ex
        End Try
    End Sub
     
End Class
