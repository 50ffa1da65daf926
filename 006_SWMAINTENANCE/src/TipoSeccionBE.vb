''' <summary>
''' Holds a section type's numeric id and name. The constructor copies each argument only when it is
''' neither Nothing nor DBNull.Value, otherwise leaving 0 or Nothing, and the properties read and
''' write the fields directly.
''' </summary>
Public Class TipoSeccionBE

    Private _IdTipoSeccion As Integer

    Private _Nombre As String

    ''' <summary>
    ''' Both parameters are ByRef but are only read.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoSeccion = Nothing, Optional ByRef Nombre = Nothing)

        If IdTipoSeccion IsNot Nothing Then
            If IdTipoSeccion IsNot DBNull.Value Then
                _IdTipoSeccion = IdTipoSeccion
            End If
        End If

        If Nombre IsNot Nothing Then
            If Nombre IsNot DBNull.Value Then
                _Nombre = Nombre
            End If
        End If

    End Sub

    Public Property IdTipoSeccion() As Integer
        Get
            Return _IdTipoSeccion
        End Get
        Set(ByVal value As Integer)
            _IdTipoSeccion = value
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

End Class
