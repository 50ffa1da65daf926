''' <summary>
''' Holds one row of four text fields, Origen, Destino, Valor and Estado, with the same shape as
''' MovimientosReposicionarBE minus Key. The constructor keeps each argument that is neither Nothing
''' nor DBNull.Value. Skipped fields stay Nothing, so callers reading Valor or Estado must allow for
''' Nothing.
''' </summary>
Public Class MovimientosReubicarBE
    Private _Origen As String
    Private _Destino As String
    Private _Valor As String
    Private _Estado As String
    ''' <summary>
    ''' Untyped parameters are Object, and a non-string argument is converted to its text form on
    ''' assignment, e.g. 7 for Valor becomes "7".
    ''' </summary>
    Public Sub New(Optional ByVal Origen = Nothing, Optional ByVal Destino = Nothing, Optional ByVal Valor = Nothing, Optional ByVal Estado = Nothing)
        If Not (Origen Is Nothing) Then
            If Not (Origen Is DBNull.Value) Then
                _Origen = Origen
            End If
        End If
        If Not (Valor Is Nothing) Then
            If Not (Valor Is DBNull.Value) Then
                _Valor = Valor
            End If
        End If
        If Not (Destino Is Nothing) Then
            If Not (Destino Is DBNull.Value) Then
                _Destino = Destino
            End If
        End If
        If Not (Estado Is Nothing) Then
            If Not (Estado Is DBNull.Value) Then
                _Estado = Estado
            End If
        End If
    End Sub
    Public Property Origen() As String
        Get
            Return _Origen
        End Get
        Set(ByVal value As String)
            _Origen = value
        End Set
    End Property
    Public Property Destino() As String
        Get
            Return _Destino
        End Get
        Set(ByVal value As String)
            _Destino = value
        End Set
    End Property
    Public Property Valor() As String
        Get
            Return _Valor
        End Get
        Set(ByVal value As String)
            _Valor = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

End Class
