''' <summary>
''' Holds one record linking a product to a location, a subtask and an IdSaldoEstiba reference, with
''' three Double quantities. The constructor copies each optional argument that is neither Nothing
''' nor DBNull, converting it implicitly to the field's type, and the properties read and write the
''' fields directly with no checks.
''' </summary>
Public Class ItemCInventario

#Region "Atributos"
    Dim _IdItemCInventario As Integer
    Dim _Idproducto As Integer
    Dim _IdUbicacion As Integer
    Dim _IdSubtarea As Integer
    ''' <summary>
    ''' Stays 0 when not supplied, and nothing here checks that it matches the product or location
    ''' of the same record.
    ''' </summary>
    Dim _IdSaldoEstiba As Integer
    Dim _CantidadUm As Double
    Dim _CantidadUnd As Double
    ''' <summary>
    ''' The three quantities are independent fields; CantidadTotal is never computed from CantidadUm
    ''' and CantidadUnd here, so callers must keep them in step.
    ''' </summary>
    Dim _CantidadTotal As Double
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' IdSaldoEstiba sits between IdSubtarea and CantidadUm in the positional order, so a caller
    ''' written for ItemCAdicional's argument list would place its values in different fields here.
    ''' </summary>
    Public Sub New(Optional ByRef IdItemCInventario As Object = Nothing, Optional ByRef Idproducto As Object = Nothing, Optional ByRef IdUbicacion As Object = Nothing, Optional ByRef IdSubtarea As Object = Nothing, Optional ByRef IdSaldoEstiba As Object = Nothing, Optional ByRef CantidadUm As Object = Nothing, Optional ByRef CantidadUnd As Object = Nothing, Optional ByRef CantidadTotal As Object = Nothing)
        ' Integer fields round a Double argument half to even, so 7.5 gives 8 and 8.5 gives 8;
        ' non-numeric text throws InvalidCastException.
        If Not IsNothing(IdItemCInventario) Then If Not IdItemCInventario Is DBNull.Value Then _IdItemCInventario = IdItemCInventario
        If Not IsNothing(Idproducto) Then If Not Idproducto Is DBNull.Value Then _Idproducto = Idproducto
        If Not IsNothing(IdUbicacion) Then If Not IdUbicacion Is DBNull.Value Then _IdUbicacion = IdUbicacion
        If Not IsNothing(IdSubtarea) Then If Not IdSubtarea Is DBNull.Value Then _IdSubtarea = IdSubtarea
        If Not IsNothing(IdSaldoEstiba) Then If Not IdSaldoEstiba Is DBNull.Value Then _IdSaldoEstiba = IdSaldoEstiba
        ' A DBNull quantity leaves 0.0, while an Integer 4 or the string "4" both become 4.0.
        If Not IsNothing(CantidadUm) Then If Not CantidadUm Is DBNull.Value Then _CantidadUm = CantidadUm
        If Not IsNothing(CantidadUnd) Then If Not CantidadUnd Is DBNull.Value Then _CantidadUnd = CantidadUnd
        If Not IsNothing(CantidadTotal) Then If Not CantidadTotal Is DBNull.Value Then _CantidadTotal = CantidadTotal
    End Sub

    Property IdItemCInventario As Integer
        Get
            Return _IdItemCInventario
        End Get
        Set(value As Integer)
            _IdItemCInventario = value
        End Set
    End Property

    Property Idproducto As Integer
        Get
            Return _Idproducto
        End Get
        Set(value As Integer)
            _Idproducto = value
        End Set
    End Property

    Property IdUbicacion As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(value As Integer)
            _IdUbicacion = value
        End Set
    End Property

    Property IdSubtarea As Integer
        Get
            Return _IdSubtarea
        End Get
        Set(value As Integer)
            _IdSubtarea = value
        End Set
    End Property

    Property IdSaldoEstiba As Integer
        Get
            Return _IdSaldoEstiba
        End Get
        Set(value As Integer)
            _IdSaldoEstiba = value
        End Set
    End Property

    Property CantidadUm As Double
        Get
            Return _CantidadUm
        End Get
        Set(value As Double)
            _CantidadUm = value
        End Set
    End Property

    Property CantidadUnd As Double
        Get
            Return _CantidadUnd
        End Get
        Set(value As Double)
            _CantidadUnd = value
        End Set
    End Property

    Property CantidadTotal As Double
        Get
            Return _CantidadTotal
        End Get
        Set(value As Double)
            _CantidadTotal = value
        End Set
    End Property
#End Region

End Class
