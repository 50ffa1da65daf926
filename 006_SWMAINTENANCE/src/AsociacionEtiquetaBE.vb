''' <summary>
''' Carries one label association as plain data: integer ids, a code, a name, a table name, a query
''' text and a primary-key column name, plus a linked EtiquetaBE and a list of DAsociacionEtiquetaBE
''' detail rows. The constructor sets only the scalar fields. Etiqueta and Detalle are attached
''' afterwards through their properties, and EtiquetaDescriptor reads through whatever Etiqueta
''' holds at that moment. Every constructor argument is optional and may be Nothing or DBNull.Value;
''' either one leaves the field at its default, so an instance can be built from a database row
''' without null checks at the call site.
''' </summary>
Public Class AsociacionEtiquetaBE

#Region "Constructor"

    ''' <summary>
    ''' Each argument is typed Object so it can take a raw data-row value. A field is written only
    ''' when its argument is neither Nothing nor DBNull.Value; otherwise it keeps 0 or Nothing. The
    ''' value is converted implicitly to the field type, so numeric text such as "15" for IdEtiqueta
    ''' stores 15, while non-numeric text raises InvalidCastException. The arguments are ByRef but
    ''' are only read.
    ''' </summary>
    Public Sub New(Optional ByRef IdAsociacion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef NombreTabla As Object = Nothing, Optional ByRef IdEtiqueta As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef Query As Object = Nothing, Optional ByRef ColumnaPk As Object = Nothing)


        If Not IdAsociacion Is Nothing Then
            If Not IdAsociacion Is DBNull.Value Then Me._IdAsociacion = IdAsociacion
        End If

        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If

        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then Me._Denominacion = Denominacion
        End If

        If Not NombreTabla Is Nothing Then
            If Not NombreTabla Is DBNull.Value Then Me._NombreTabla = NombreTabla
        End If

        If Not IdEtiqueta Is Nothing Then
            If Not IdEtiqueta Is DBNull.Value Then Me._IdEtiqueta = IdEtiqueta
        End If

        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then Me._IdPropietario = IdPropietario
        End If

        If Not Query Is Nothing Then
            If Not Query Is DBNull.Value Then Me._Query = Query
        End If

        If Not ColumnaPk Is Nothing Then
            If Not ColumnaPk Is DBNull.Value Then Me._ColumnaPk = ColumnaPk
        End If

    End Sub

#End Region

#Region "Propiedades"

    Dim _IdAsociacion As Integer
    Dim _Codigo As String
    Dim _Denominacion As String
    Dim _NombreTabla As String
    Dim _IdEtiqueta As Integer
    Dim _IdPropietario As Integer
    ''' <summary>
    ''' IdAlmacen has no constructor argument, so it stays 0 until it is assigned through its
    ''' property.
    ''' </summary>
    Dim _IdAlmacen As Integer
    Dim _Query As String
    Dim _ColumnaPk As String

    Public Property IdAsociacion() As Integer
        Get
            Return _IdAsociacion
        End Get
        Set(ByVal value As Integer)
            _IdAsociacion = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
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

    Public Property NombreTabla() As String
        Get
            Return _NombreTabla
        End Get
        Set(ByVal value As String)
            _NombreTabla = value
        End Set
    End Property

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

    Public Property IdAlmacen() As Integer
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As Integer)
            _IdAlmacen = value
        End Set
    End Property

    Public Property Query() As String
        Get
            Return _Query
        End Get
        Set(ByVal value As String)
            _Query = value
        End Set
    End Property

    Public Property ColumnaPk() As String
        Get
            Return _ColumnaPk
        End Get
        Set(ByVal value As String)
            _ColumnaPk = value
        End Set
    End Property

#End Region

#Region "Relaciones"

    Private _Etiqueta As EtiquetaBE
    ''' <summary>
    ''' The list is created with the instance, so Detalle starts empty and callers can Add to it
    ''' directly. It becomes Nothing only if the setter is given Nothing.
    ''' </summary>
    Private _Detalle As New List(Of DAsociacionEtiquetaBE)

    Public Property Etiqueta() As EtiquetaBE
        Get
            Return _Etiqueta
        End Get
        Set(ByVal value As EtiquetaBE)
            _Etiqueta = value
        End Set
    End Property

    Public ReadOnly Property EtiquetaDescriptor() As String
        Get
            ' Falls back to an empty string when no EtiquetaBE is attached, so reading it before
            ' Etiqueta is set gives "" rather than an exception.
            Return If(_Etiqueta IsNot Nothing, _Etiqueta.Descriptor, "")
        End Get
    End Property

    Public Property Detalle() As List(Of DAsociacionEtiquetaBE)
        Get
            Return _Detalle
        End Get
        Set(ByVal value As List(Of DAsociacionEtiquetaBE))
            ' Replaces the list reference itself; rows that were added to the previous list are
            ' not carried over.
            _Detalle = value
        End Set
    End Property

#End Region

End Class
