''' <summary>
''' Holds a picking group: its id, the id of its section, a code and a name, with plain read/write
''' properties. The constructor accepts raw Object values, such as database fields, and skips
''' Nothing and DBNull.Value, so a missing id stays 0 and a missing code or name stays Nothing.
''' </summary>
Public Class GrupoPickingBE

    Private _IdGrupo As Integer
    Private _IdSeccion As Integer
    Private _Codigo As String
    Private _Denominacion As String

    ''' <summary>
    ''' The parameters are ByRef but only read. CType to Integer throws on non-numeric input, and
    ''' CType to String turns a numeric database value into its text form.
    ''' </summary>
    Public Sub New(Optional ByRef IdGrupo As Object = Nothing, Optional ByRef IdSeccion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing)
        If (IdGrupo IsNot Nothing) Then
            If (IdGrupo IsNot DBNull.Value) Then
                _IdGrupo = CType(IdGrupo, Integer)
            End If
        End If
        If (IdSeccion IsNot Nothing) Then
            If (IdSeccion IsNot DBNull.Value) Then
                _IdSeccion = CType(IdSeccion, Integer)
            End If
        End If
        If (Codigo IsNot Nothing) Then
            If (Codigo IsNot DBNull.Value) Then
                _Codigo = CType(Codigo, String)
            End If
        End If
        If (Denominacion IsNot Nothing) Then
            If (Denominacion IsNot DBNull.Value) Then
                _Denominacion = CType(Denominacion, String)
            End If
        End If
    End Sub

    Public Property IdGrupo As Integer
        Set(value As Integer)
            _IdGrupo = value
        End Set
        Get
            Return _IdGrupo
        End Get
    End Property

    Public Property IdSeccion As Integer
        Set(value As Integer)
            _IdSeccion = value
        End Set
        Get
            Return _IdSeccion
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

    Public Property Denominacion As String
        Set(value As String)
            _Denominacion = value
        End Set
        Get
            Return _Denominacion
        End Get
    End Property

End Class
