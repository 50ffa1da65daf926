''' <summary>
''' Holds a task type's id, name and state. It is the same shape as TiposTareaBE without Codigo, and
''' its constructor skips any argument that is Nothing or DBNull.Value, so that field keeps 0 or
''' Nothing.
''' </summary>
Public Class TipoTareaBE

    Private _IdTipoTarea As Integer

    Private _Nombre As String

    ''' <summary>
    ''' Estado is stored as free text; no value is checked, so whatever string the caller passes is
    ''' kept as is.
    ''' </summary>
    Private _Estado As String

    ''' <summary>
    ''' The parameters are ByRef Object but are only read, and each one converts to its field type
    ''' on assignment.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoTarea = Nothing, Optional ByRef Nombre = Nothing, Optional ByRef Estado = Nothing)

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

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

End Class
