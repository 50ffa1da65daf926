''' <summary>
''' Describes a label layout by id, owner id, name and size. It owns two element lists,
''' CodigoEtiquetaBE codes and TextoEtiquetaBE texts, which the constructor leaves empty for callers
''' to fill. Descriptor builds a display string from the name and size.
''' </summary>
Public Class EtiquetaBE

    Private _IdEtiqueta As Integer
    Private _IdPropietario As Integer
    Private _Denominacion As String
    Private _Ancho As Integer
    Private _Alto As Integer
    ''' <summary>
    ''' Created together with the object, so Codigos and Textos are not Nothing unless a caller
    ''' assigns Nothing through the setter.
    ''' </summary>
    Private _Codigos As New List(Of CodigoEtiquetaBE)
    Private _Textos As New List(Of TextoEtiquetaBE)

    Public Sub New(Optional ByRef IdEtiqueta = Nothing, Optional ByRef IdPropietario = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef Ancho = Nothing, Optional ByRef Alto = Nothing)

        If Not IdEtiqueta Is Nothing Then If Not IdEtiqueta Is DBNull.Value Then _IdEtiqueta = IdEtiqueta
        If Not IdPropietario Is Nothing Then If Not IdPropietario Is DBNull.Value Then _IdPropietario = IdPropietario
        If Not Denominacion Is Nothing Then If Not Denominacion Is DBNull.Value Then _Denominacion = Denominacion
        If Not Ancho Is Nothing Then If Not Ancho Is DBNull.Value Then _Ancho = Ancho
        If Not Alto Is Nothing Then If Not Alto Is DBNull.Value Then _Alto = Alto

    End Sub

    Public Property IdEtiqueta() As Integer
        Get
            Return _IdEtiqueta
        End Get
        Set(ByVal value As Integer)
            _IdEtiqueta = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property Ancho() As Integer
        Get
            Return _Ancho
        End Get
        Set(ByVal value As Integer)
            _Ancho = value
        End Set
    End Property

    ''' <summary>
    ''' Typed String over an Integer field. Reading converts the number to text, and assigning
    ''' parses it back, so "12.6" stores 13 and a non-numeric string throws InvalidCastException.
    ''' </summary>
    Public Property Alto() As String
        Get
            Return _Alto
        End Get
        Set(ByVal value As String)
            _Alto = value
        End Set
    End Property

    Public Property Codigos() As List(Of CodigoEtiquetaBE)
        Get
            Return _Codigos
        End Get
        Set(ByVal value As List(Of CodigoEtiquetaBE))
            ' Replaces the list reference rather than copying the items, so later changes to the
            ' passed list show here.
            _Codigos = value
        End Set
    End Property

    Public Property Textos() As List(Of TextoEtiquetaBE)
        Get
            Return _Textos
        End Get
        Set(ByVal value As List(Of TextoEtiquetaBE))
            _Textos = value
        End Set
    End Property

    Public ReadOnly Property Descriptor() As String
        Get
            ' Example: Denominacion "Caja", Ancho 100 and Alto 50 give "Caja - (100 x 50)". A
            ' missing name leaves " - (100 x 50)".
            Return _Denominacion & " - (" & _Ancho & " x " & _Alto & ")"
        End Get
    End Property

End Class
