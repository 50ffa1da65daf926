''' <summary>
''' Label of a dispatch point. Its Codigo is what DetOrdenPickingBE.CodigoPdp shows.
''' </summary>
Public Class EtiquetaPdpBE

    ''' <summary>
    ''' Backing fields start at 0 or Nothing and change only through the constructor or the property
    ''' setters.
    ''' </summary>
    Private _IdPdp As Integer
    Private _Codigo As String
    Private _IdPropietario As Integer
    Private _IdAlmacen As Integer
    Private _Estado As String

    ''' <summary>
    ''' The arguments are ByRef but never assigned, so the caller's variables stay as they were.
    ''' Nothing or DBNull.Value leaves IdPdp, IdPropietario and IdAlmacen at 0, and Codigo and
    ''' Estado at Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef IdPdp As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef IdAlmacen As Object = Nothing, Optional ByRef Estado As Object = Nothing)
        If (IdPdp IsNot Nothing) Then
            If (IdPdp IsNot DBNull.Value) Then
                ' CType from Object uses Visual Basic runtime conversion, so a boxed Integer or a
                ' numeric string such as "12" gives 12, while non-numeric text throws
                ' InvalidCastException out of New.
                _IdPdp = CType(IdPdp, Integer)
            End If
        End If
        If (Codigo IsNot Nothing) Then
            If (Codigo IsNot DBNull.Value) Then
                ' A value that is not a string is converted to its text, so a boxed 5 becomes "5".
                _Codigo = CType(Codigo, String)
            End If
        End If
        If (IdPropietario IsNot Nothing) Then
            If (IdPropietario IsNot DBNull.Value) Then
                ' Same conversion as IdPdp; a Double such as 2.5 is rounded to even, giving 2.
                _IdPropietario = CType(IdPropietario, Integer)
            End If
        End If
        If (IdAlmacen IsNot Nothing) Then
            If (IdAlmacen IsNot DBNull.Value) Then
                ' Follows the same Nothing, DBNull and conversion rules as IdPropietario.
                _IdAlmacen = CType(IdAlmacen, Integer)
            End If
        End If
        If (Estado IsNot Nothing) Then
            If (Estado IsNot DBNull.Value) Then
                _Estado = CType(Estado, String)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setters store whatever they are given, including negative numbers or Nothing, with no range
    ''' or format check.
    ''' </summary>
    Public Property IdPdp As Integer
        Set(value As Integer)
            _IdPdp = value
        End Set
        Get
            Return _IdPdp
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

    Public Property IdPropietario As Integer
        Set(value As Integer)
            _IdPropietario = value
        End Set
        Get
            Return _IdPropietario
        End Get
    End Property

    Public Property IdAlmacen As Integer
        Set(value As Integer)
            _IdAlmacen = value
        End Set
        Get
            Return _IdAlmacen
        End Get
    End Property

    ''' <summary>
    ''' Estado is kept as free text here; no set of allowed values is enforced.
    ''' </summary>
    Public Property Estado As String
        Set(value As String)
            _Estado = value
        End Set
        Get
            Return _Estado
        End Get
    End Property

End Class
