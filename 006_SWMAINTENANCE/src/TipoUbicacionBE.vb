''' <summary>
''' Holds a location type as a code and a name only, with no numeric id. The constructor stores each
''' argument unless it is Nothing or DBNull.Value, leaving that field Nothing, and the properties
''' expose both fields unchecked.
''' </summary>
Public Class TipoUbicacionBE

    Private _Codigo As String

    Private _Denominacion As String

    ''' <summary>
    ''' Both parameters are ByRef but are only read.
    ''' </summary>
    Public Sub New(Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing)

        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Denominacion IsNot Nothing Then
            If Denominacion IsNot DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If

    End Sub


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

End Class
