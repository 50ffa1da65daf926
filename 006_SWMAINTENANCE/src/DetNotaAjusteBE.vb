''' <summary>
''' Holds one detail line of an adjustment note: its id, the note and label ids, a stock and a
''' quantity, and who created it and when. The constructor takes every value as an optional Object
''' so it can be fed straight from a data row. It copies a value only when it is neither Nothing nor
''' DBNull.Value, so absent columns keep the type's default. The Etiqueta object is set separately
''' after construction. The read-only properties then reach through it and its Producto to expose
''' label and product fields as strings, falling back to an empty string whenever a link they need
''' is missing.
''' </summary>
Public Class DetNotaAjusteBE
    Private _Id As Integer
    Private _IdNota As Integer
    Private _IdEtiqueta As Integer
    Private _Stock As Double
    Private _Cantidad As Double
    Private _CreadoPor As String
    Private _FechaCreacion As Date

    ''' <summary>
    ''' Each argument is converted to its field's type implicitly at run time, so a value that
    ''' cannot convert, such as a non-numeric string for IdEtiqueta, raises InvalidCastException and
    ''' no object is built. ByRef has no visible effect here because no parameter is reassigned.
    ''' </summary>
    Public Sub New(
    Optional ByRef Id As Object = Nothing,
    Optional ByRef IdNota As Object = Nothing,
    Optional ByRef IdEtiqueta As Object = Nothing,
    Optional ByRef Stock As Object = Nothing,
    Optional ByRef Cantidad As Object = Nothing,
    Optional ByRef CreadoPor As Object = Nothing,
    Optional ByRef FechaCreacion As Object = Nothing
    )
        If Id IsNot Nothing Then
            If Id IsNot DBNull.Value Then
                Me._Id = Id
            End If
        End If
        If IdNota IsNot Nothing Then
            If IdNota IsNot DBNull.Value Then
                Me._IdNota = IdNota
            End If
        End If
        If IdEtiqueta IsNot Nothing Then
            If IdEtiqueta IsNot DBNull.Value Then
                Me._IdEtiqueta = IdEtiqueta
            End If
        End If
        ' Example: a row whose stock column is null passes DBNull.Value, the assignment is skipped
        ' and Stock reads back as 0. The same holds for every numeric field, while CreadoPor stays
        ' Nothing and FechaCreacion keeps Date's default value.
        If Stock IsNot Nothing Then
            If Stock IsNot DBNull.Value Then
                Me._Stock = Stock
            End If
        End If
        If Cantidad IsNot Nothing Then
            If Cantidad IsNot DBNull.Value Then
                Me._Cantidad = Cantidad
            End If
        End If
        If CreadoPor IsNot Nothing Then
            If CreadoPor IsNot DBNull.Value Then
                Me._CreadoPor = CreadoPor
            End If
        End If
        If FechaCreacion IsNot Nothing Then
            If FechaCreacion IsNot DBNull.Value Then
                Me._FechaCreacion = FechaCreacion
            End If
        End If
    End Sub

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    Public Property IdNota As Integer
        Get
            Return _IdNota
        End Get
        Set(value As Integer)
            _IdNota = value
        End Set
    End Property
    Public Property IdEtiqueta As Integer
        Get
            Return _IdEtiqueta
        End Get
        Set(value As Integer)
            _IdEtiqueta = value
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
    Public Property Cantidad As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            _Cantidad = value
        End Set
    End Property
    Public Property CreadoPor As String
        Get
            Return _CreadoPor
        End Get
        Set(value As String)
            _CreadoPor = value
        End Set
    End Property
    Public Property FechaCreacion As Date
        Get
            Return _FechaCreacion
        End Get
        Set(value As Date)
            _FechaCreacion = value
        End Set
    End Property

    ''' <summary>
    ''' Auto-property backed by the _Etiqueta field that the read-only properties below read.
    ''' Nothing in this class fills it, so until a caller assigns it they all return an empty
    ''' string.
    ''' </summary>
    Public Property Etiqueta As PaletaBE
    ''' <summary>
    ''' Depends only on the label being set; unlike the product properties below, it never looks at
    ''' Producto.
    ''' </summary>
    Public ReadOnly Property CodigoEtiqueta As String
        Get
            If _Etiqueta IsNot Nothing Then
                Return _Etiqueta.Codigo
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Needs both the label and its product; if either is Nothing the result is an empty string.
    ''' Otherwise the product's value is returned as it is, so a Nothing there still comes back as
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property ReferenciaProducto As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.Referencia
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property DescripcionProducto As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.Descripcion
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property Ean13Producto As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.Ean13
                End If
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Passes through the product's own descriptor text rather than building one here.
    ''' </summary>
    Public ReadOnly Property TipoProductoDescriptor As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.TipoProductoDescriptor
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property EmbalajeProducto As String
        Get
            If _Etiqueta IsNot Nothing Then
                If _Etiqueta.Producto IsNot Nothing Then
                    Return _Etiqueta.Producto.Embalaje
                End If
            End If
            Return ""
        End Get
    End Property

End Class
