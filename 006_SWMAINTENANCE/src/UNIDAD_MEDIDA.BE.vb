''' <summary>
''' Holds one unit-of-measure record: id, code, description, a Double factor and the id of an owner,
''' with an optional linked TerceroBE for that owner. The constructor fills the fields from untyped
''' values and skips any that are Nothing or DBNull. The owner object is assigned separately from
''' IdPropietario and is not kept in step with it.
''' </summary>
Public Class UnidadMedidaBE
    Private _IdUM As Integer
    Private _Codigo, _Descripcion As String
    Private _FactorBase As Double
    Private _IdPropietario As Integer

    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    Public Sub New(Optional ByRef IdUM = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing, Optional ByRef FactorBase = Nothing, _
                   Optional ByRef IdPropietario = Nothing)
        If Not (IdUM Is Nothing) Then If Not (IdUM Is DBNull.Value) Then _IdUM = CInt(IdUM)
        If Not (Codigo Is Nothing) Then If Not (Codigo Is DBNull.Value) Then _Codigo = CStr(Codigo)
        If Not (Descripcion Is Nothing) Then If Not (Descripcion Is DBNull.Value) Then _Descripcion = CStr(Descripcion)
        ' FactorBase uses CDbl, so a fraction such as 0.5 is kept, whereas CInt on the ids would
        ' round it. A NULL factor leaves 0.
        If Not (FactorBase Is Nothing) Then If Not (FactorBase Is DBNull.Value) Then _FactorBase = CDbl(FactorBase)
        If Not (IdPropietario Is Nothing) Then If Not (IdPropietario Is DBNull.Value) Then _IdPropietario = CInt(IdPropietario)
    End Sub

    Public Property IdUM As Integer
        Set(value As Integer)
            _IdUM = value
        End Set
        Get
            Return _IdUM
        End Get
    End Property

    Public Property Codigo As String
        Set(value As String)
            _Codigo = value
        End Set
        Get
            Return _Codigo
        End Get
    End Property

    Public Property Descripcion As String
        Set(value As String)
            _Descripcion = value
        End Set
        Get
            Return _Descripcion
        End Get
    End Property

    Public Property FactorBase As Double
        Set(value As Double)
            _FactorBase = value
        End Set
        Get
            Return _FactorBase
        End Get
    End Property

    Public Property IdPropietario As Integer
        Set(value As Integer)
            _IdPropietario = value
        End Set
        Get
            Return _IdPropietario
        End Get
    End Property

    ''' <summary>
    ''' Relaciones
    ''' </summary>
    Private _Tercero As TerceroBE
    Public Property Tercero As TerceroBE
        Set(value As TerceroBE)
            _Tercero = value
        End Set
        Get
            Return _Tercero
        End Get
    End Property

    Public ReadOnly Property PropietarioDescriptor As String
        Get
            ' Unlike the other descriptors in these classes, a missing owner gives an empty string
            ' rather than "No disponible". Setting only IdPropietario still yields "".
            If Not _Tercero Is Nothing Then Return _Tercero.NombreCompleto
            Return ""
        End Get
    End Property
End Class
