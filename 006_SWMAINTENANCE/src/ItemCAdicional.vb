''' <summary>
''' Holds one record linking a product to a location and a subtask, with NumeroEstiba text and three
''' Double quantities. The constructor copies each optional argument that is neither Nothing nor
''' DBNull, converting it to the field's type, and the properties then read and write the fields
''' directly.
''' </summary>
Public Class ItemCAdicional

#Region "Atributos"
    Dim _IdItemCAdicional As Integer
    Dim _Idproducto As Integer
    Dim _IdUbicacion As Integer
    Dim _IdSubtarea As Integer
    Dim _NumeroEstiba As String
    ''' <summary>
    ''' The three quantities are stored independently: nothing here computes CantidadTotal from
    ''' CantidadUm and CantidadUnd, so a caller that changes one must update the others itself if
    ''' they are meant to agree.
    ''' </summary>
    Dim _CantidadUm As Double
    Dim _CantidadUnd As Double
    Dim _CantidadTotal As Double
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Arguments bind by position in declaration order; an omitted argument and a DBNull one both
    ''' leave the field at 0 or Nothing, so a stored 0 does not show which of the two happened.
    ''' </summary>
    Public Sub New(Optional ByRef IdItemCAdicional As Object = Nothing, Optional ByRef Idproducto As Object = Nothing, Optional ByRef IdUbicacion As Object = Nothing, Optional ByRef IdSubtarea As Object = Nothing, Optional ByRef NumeroEstiba As Object = Nothing, Optional ByRef CantidadUm As Object = Nothing, Optional ByRef CantidadUnd As Object = Nothing, Optional ByRef CantidadTotal As Object = Nothing)
        ' Integer fields round a Double argument half to even, so 2.5 gives 2 and 3.5 gives 4,
        ' while a numeric NumeroEstiba such as 17 is kept as the text "17".
        If Not IsNothing(IdItemCAdicional) Then If Not IdItemCAdicional Is DBNull.Value Then _IdItemCAdicional = IdItemCAdicional
        If Not IsNothing(Idproducto) Then If Not Idproducto Is DBNull.Value Then _Idproducto = Idproducto
        If Not IsNothing(IdUbicacion) Then If Not IdUbicacion Is DBNull.Value Then _IdUbicacion = IdUbicacion
        If Not IsNothing(IdSubtarea) Then If Not IdSubtarea Is DBNull.Value Then _IdSubtarea = IdSubtarea
        If Not IsNothing(NumeroEstiba) Then If Not NumeroEstiba Is DBNull.Value Then _NumeroEstiba = NumeroEstiba
        ' A numeric string like "3" converts to 3.0 for these Double fields, and an Integer 5 to
        ' 5.0; text that is not a number throws InvalidCastException.
        If Not IsNothing(CantidadUm) Then If Not CantidadUm Is DBNull.Value Then _CantidadUm = CantidadUm
        If Not IsNothing(CantidadUnd) Then If Not CantidadUnd Is DBNull.Value Then _CantidadUnd = CantidadUnd
        If Not IsNothing(CantidadTotal) Then If Not CantidadTotal Is DBNull.Value Then _CantidadTotal = CantidadTotal
    End Sub

    Property IdItemCAdicional As Integer
        Get
            Return _IdItemCAdicional
        End Get
        Set(value As Integer)
            _IdItemCAdicional = value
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

    Property NumeroEstiba As String
        Get
            Return _NumeroEstiba
        End Get
        Set(value As String)
            _NumeroEstiba = value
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
