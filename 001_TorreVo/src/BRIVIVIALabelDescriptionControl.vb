''' <summary>
''' A row that pairs a name label with a description label and carries a strategy id, a selected
''' flag and five colors for the selected and default looks. A click on the control or on either
''' label is raised as one BRIVIVIAClick event whose sender is the row itself. The row never paints
''' itself from its flag or colors. The container reads the color properties and sets the label
''' colors directly.
''' </summary>
Public Class BRIVIVIALabelDescriptionControl
#Region "Definición de eventos"

    Public Event BRIVIVIAClick(ByVal sender As BRIVIVIALabelDescriptionControl, ByVal e As System.EventArgs)
#End Region


#Region "Variables privadas"

    ''' <summary>
    ''' Only stores the state. The shown code never ties this flag to the label colors.
    ''' </summary>
    Private _BRIVIVIASeleccionado As Boolean = False
      
    Private _BRIVIVIAStrategyID As Integer = 0

    ''' <summary>
    ''' Both labels share one selected pair of colors. In the default look the name and description
    ''' have separate text colors over one shared background.
    ''' </summary>
    Private _ColorSeleccion As System.Drawing.Color = System.Drawing.SystemColors.Highlight
    Private _ColorSeleccionTexto As System.Drawing.Color = System.Drawing.SystemColors.HighlightText
    Private _ColorDefecto As System.Drawing.Color = Color.White
    Private _ColorDefectoNombreTexto As System.Drawing.Color = Color.Black
    Private _ColorDefectoTexto As System.Drawing.Color = Color.Navy
#End Region
    ''' <summary>
    ''' No copy of the text is kept, so the name and description properties read and write the label
    ''' text directly.
    ''' </summary>
    Public Sub New(ByVal Nombre As String, ByVal Descripcion As String)
        InitializeComponent()

        Me.lblNombre.Text = Nombre
        Me.lblDescripcion.Text = Descripcion

    End Sub
#Region "Propiedades"

    Public Property BRIVIVIANombre() As String
        Get
            Return Me.lblNombre.Text
        End Get
        Set(ByVal value As String)
            Me.lblNombre.Text = value
        End Set
    End Property
   
    Public Property CCLDescripcion() As String
        Get
            Return Me.lblDescripcion.Text
        End Get
        Set(ByVal value As String)
            Me.lblDescripcion.Text = value
        End Set
    End Property
    
    Public Property BRIVIVIASeleccionado() As Boolean
        Get
            Return _BRIVIVIASeleccionado
        End Get
        Set(ByVal value As Boolean)
            ' Setting the flag does not recolor the labels. The caller must apply the colors
            ' itself.
            _BRIVIVIASeleccionado = value

        End Set
    End Property
    
    ''' <summary>
    ''' Returns the real child label. The Handles clause makes lblNombre a WithEvents field, so
    ''' assigning a new label moves the click wiring to it. The setter does not add the new label to
    ''' Controls.
    ''' </summary>
    Public Property BRIVIVIANombreLabel() As Label
        Get
            Return Me.lblNombre
        End Get
        Set(ByVal value As Label)
            Me.lblNombre = value
        End Set
    End Property

    Public Property BRIVIVIADescripcionLabel() As Label
        Get
            Return Me.lblDescripcion
        End Get
        Set(ByVal value As Label)
            Me.lblDescripcion = value
        End Set
    End Property

    ''' <summary>
    ''' This is Integer-typed, so a wider value assigned by a caller is narrowed on assignment.
    ''' </summary>
    Public Property BRIVIVIAStrategyID() As Integer
        Get
            Return _BRIVIVIAStrategyID
        End Get
        Set(ByVal value As Integer)
            _BRIVIVIAStrategyID = value
        End Set
    End Property

    Public Property BRIVIVIAColorSeleccion() As Color
        Get
            Return _ColorSeleccion
        End Get
        Set(ByVal value As Color)
            _ColorSeleccion = value
        End Set
    End Property

    Public Property BRIVIVIAColorSeleccionTexto() As Color
        Get
            Return _ColorSeleccionTexto
        End Get
        Set(ByVal value As Color)
            _ColorSeleccionTexto = value
        End Set
    End Property

    Public Property BRIVIVIAColorDefecto() As Color
        Get
            Return _ColorDefecto
        End Get
        Set(ByVal value As Color)
            _ColorDefecto = value
        End Set
    End Property

    Public Property BRIVIVIAColorDefectoNombreTexto() As Color
        Get
            Return _ColorDefectoNombreTexto
        End Get
        Set(ByVal value As Color)
            _ColorDefectoNombreTexto = value
        End Set
    End Property

    Public Property BRIVIVIAColorDefectoTexto() As Color
        Get
            Return _ColorDefectoTexto
        End Get
        Set(ByVal value As Color)
            _ColorDefectoTexto = value
        End Set
    End Property
#End Region

#Region "Métodos tratamiento eventos"

    ''' <summary>
    ''' Three sources share one handler, and the event always passes Me. Listeners cannot tell which
    ''' part of the row was clicked.
    ''' </summary>
    Private Sub _Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, lblDescripcion.Click, lblNombre.Click
        Try
            RaiseEvent BRIVIVIAClick(Me, e)
        Catch ex As Exception
            ' An exception thrown by a listener is passed on to whatever raised the click.
            Throw ex
        End Try
    End Sub

#End Region

End Class
