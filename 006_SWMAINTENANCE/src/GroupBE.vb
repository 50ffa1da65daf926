''' <summary>
''' Carries a GName and a GDescription string through plain backing-field properties.
''' </summary>
Public Class GroupBE
    Private _GName As String
    Private _GDescription As String

    ''' <summary>
    ''' The untyped arguments are only read, and a Nothing or DBNull.Value argument leaves its field
    ''' as Nothing, so New(DBNull.Value, "x") gives GName Nothing and GDescription "x".
    ''' </summary>
    Public Sub New(Optional ByRef GName = Nothing, Optional ByRef GDescription = Nothing)
        If Not GName Is Nothing Then
            If Not GName Is DBNull.Value Then
                _GName = GName
            End If
        End If
        If Not GDescription Is Nothing Then
            If Not GDescription Is DBNull.Value Then
                _GDescription = GDescription
            End If
        End If
    End Sub

    Public Property GName() As String
        Get
            Return _GName
        End Get
        Set(ByVal value As String)
            _GName = value
        End Set
    End Property
    Public Property GDescription() As String
        Get
            Return _GDescription
        End Get
        Set(ByVal value As String)
            _GDescription = value
        End Set
    End Property
End Class
