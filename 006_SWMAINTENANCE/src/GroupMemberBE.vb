''' <summary>
''' Holds a GName and a GMember string behind simple read/write properties.
''' </summary>
Public Class GroupMemberBE
    Private _GName As String
    Private _GMember As String
    ''' <summary>
    ''' Each untyped argument is stored only when it is neither Nothing nor DBNull.Value, so a null
    ''' column leaves the field Nothing; a non-string value is converted on assignment, so 42
    ''' becomes "42".
    ''' </summary>
    Public Sub New(Optional ByRef GName = Nothing, Optional ByRef GMember = Nothing)
        If Not GName Is Nothing Then
            If Not GName Is DBNull.Value Then
                _GName = GName
            End If
        End If
        If Not GMember Is Nothing Then
            If Not GMember Is DBNull.Value Then
                _GMember = GMember
            End If
        End If
    End Sub
    Public Property GName As String
        Get
            Return _GName
        End Get
        Set(value As String)
            _GName = value
        End Set
    End Property
    Public Property GMember As String
        Get
            Return _GMember
        End Get
        Set(value As String)
            _GMember = value
        End Set
    End Property
End Class
