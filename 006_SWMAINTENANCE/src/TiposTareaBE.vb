''' <summary>
''' Holds a task type's id, name, state and code. The constructor copies each argument only when it
''' is neither Nothing nor DBNull.Value, otherwise leaving 0 or Nothing, and the properties read and
''' write the four fields directly.
''' </summary>
Public Class TiposTareaBE

    Private _IdTipoTarea As Integer

    Private _Nombre As String

    Private _Estado As String

    Private _Codigo As String

    ''' <summary>
    ''' Codigo is the fourth parameter, after Estado, so positional callers must follow this list.
    ''' The body assigns Codigo before Estado, but that order has no effect because each check is
    ''' independent. All parameters are ByRef but are only read.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoTarea = Nothing, Optional ByRef Nombre = Nothing, Optional ByRef Estado = Nothing, Optional ByRef Codigo = Nothing)

        If IdTipoTarea IsNot Nothing Then
            If IdTipoTarea IsNot DBNull.Value Then
                _IdTipoTarea = IdTipoTarea
            End If
        End If

        If Nombre IsNot Nothing Then
            If Nombre IsNot DBNull.Value Then
                _Nombre = Nombre
            End If
        End If

        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Estado IsNot Nothing Then
            If Estado IsNot DBNull.Value Then
                _Estado = Estado
            End If
        End If

    End Sub

    Public Property IdTipoTarea() As Integer
        Get
            Return _IdTipoTarea
        End Get
        Set(ByVal value As Integer)
            _IdTipoTarea = value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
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

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

End Class
