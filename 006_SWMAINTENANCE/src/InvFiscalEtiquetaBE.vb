''' <summary>
''' Carries one label record: its id and code, ids for the product, unit, location and inventory it
''' belongs to, a TipoLocalizacion string, a packing count, a stock quantity and a state string. The
''' constructor copies database-style values into the private fields, and each property then gives
''' direct access with no validation or cross-field rule.
''' </summary>
Public Class InvFiscalEtiquetaBE
    'Creación del InventarioFiscal_Etiqueta_BE con sus 10 propiedades
    'Declaramos la variable _IdEtiqueta como entero, _Codigo, _TipoLocalizacion y _Estado como string, el resto de variables las 
    'declaramos con sus valores correspondientes
    Private _IdEtiqueta As Integer
    Private _Codigo As String
    Private _IdProducto As Integer
    Private _IdUm As Integer
    Private _Embalaje As Integer
    ''' <summary>
    ''' Double, so fractional stock such as 12.75 is kept exactly as passed, unlike Embalaje, which
    ''' holds whole numbers only.
    ''' </summary>
    Private _Stock As Double
    Private _TipoLocalizacion As String
    Private _IdLocalizacion As Integer
    Private _IdInventario As Integer
    Private _Estado As String

    ''' <summary>
    ''' Nothing or DBNull.Value leaves a field at its default, so a missing column reads back as 0
    ''' or Nothing and looks the same as a stored 0. Other values convert implicitly: a non-numeric
    ''' value for an Integer field throws InvalidCastException. A fractional one is rounded to
    ''' nearest with ties to even, e.g. Embalaje 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Sub New(Optional ByRef IdEtiqueta As Object = Nothing, Optional ByRef Codigo As Object = Nothing,
            Optional ByRef IdProducto As Object = Nothing, Optional ByRef IdUm As Object = Nothing, Optional ByRef Embalaje As Object = Nothing,
            Optional ByRef Stock As Object = Nothing, Optional ByRef TipoLocalizacion As Object = Nothing, Optional ByRef IdLocalizacion As Object = Nothing,
            Optional ByRef IdInventario As Object = Nothing, Optional ByRef Estado As Object = Nothing)
        If IdEtiqueta IsNot Nothing Then
            If Not IdEtiqueta Is DBNull.Value Then _IdEtiqueta = IdEtiqueta
        End If
        If Codigo IsNot Nothing Then
            If Not Codigo Is DBNull.Value Then _Codigo = Codigo
        End If
        If IdProducto IsNot Nothing Then
            If Not IdProducto Is DBNull.Value Then _IdProducto = IdProducto
        End If
        If IdUm IsNot Nothing Then
            If Not IdUm Is DBNull.Value Then _IdUm = IdUm
        End If
        If Embalaje IsNot Nothing Then
            ' Assigning an Object to an Integer field converts at run time here, so the rounding
            ' and cast errors above happen at construction, not at a later read.
            If Not Embalaje Is DBNull.Value Then _Embalaje = Embalaje
        End If
        If Stock IsNot Nothing Then
            If Not Stock Is DBNull.Value Then _Stock = Stock
        End If
        If TipoLocalizacion IsNot Nothing Then
            If Not TipoLocalizacion Is DBNull.Value Then _TipoLocalizacion = TipoLocalizacion
        End If
        If IdLocalizacion IsNot Nothing Then
            If Not IdLocalizacion Is DBNull.Value Then _IdLocalizacion = IdLocalizacion
        End If
        If IdInventario IsNot Nothing Then
            If Not IdInventario Is DBNull.Value Then _IdInventario = IdInventario
        End If
        If Estado IsNot Nothing Then
            If Not Estado Is DBNull.Value Then _Estado = Estado
        End If
    End Sub
    'Declaramos las propiedades, cada una de ellas establece su valor y retornan su valor
    Public Property IdEtiqueta As Integer
        Get
            Return _IdEtiqueta
        End Get
        Set(value As Integer)
            _IdEtiqueta = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property IdProducto As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property

    Public Property IdUm As Integer
        Get
            Return _IdUm
        End Get
        Set(value As Integer)
            _IdUm = value
        End Set
    End Property

    Public Property Embalaje As Integer
        Get
            Return _Embalaje
        End Get
        Set(value As Integer)
            _Embalaje = value
        End Set
    End Property

    Public Property Stock As Double
        Get
            Return _Stock
        End Get
        Set(value As Double)
            _Stock = value
        End Set
    End Property

    Public Property TipoLocalizacion As String
        Get
            Return _TipoLocalizacion
        End Get
        Set(value As String)
            _TipoLocalizacion = value
        End Set
    End Property

    Public Property IdLocalizacion As Integer
        Get
            Return _IdLocalizacion
        End Get
        Set(value As Integer)
            _IdLocalizacion = value
        End Set
    End Property

    Public Property IdInventario As Integer
        Get
            Return _IdInventario
        End Get
        Set(value As Integer)
            _IdInventario = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property
End Class
