''' <summary>
''' Holds a UName, a UPassword and a UDescription set through the constructor or properties, plus a
''' Groups list of GroupBE that starts empty and that the constructor never touches.
''' </summary>
Public Class UserBE
    Private _UName As String
    Private _UPassword As String
    Private _UDescription As String
    ''' <summary>
    ''' Initialised inline, so a fresh instance already returns an empty list and callers can Add to
    ''' it without a null check, unless the setter has been given Nothing.
    ''' </summary>
    Private _Groups As New List(Of GroupBE)

    ''' <summary>
    ''' Each untyped argument is copied only when it is neither Nothing nor DBNull.Value; otherwise
    ''' its string stays Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef UName = Nothing, Optional ByRef UPassword = Nothing, Optional ByRef UDescription = Nothing)
        If Not UName Is Nothing Then
            If Not UName Is DBNull.Value Then
                _UName = UName
            End If
        End If
        If Not UPassword Is Nothing Then
            If Not UPassword Is DBNull.Value Then
                _UPassword = UPassword
            End If
        End If
        If Not UDescription Is Nothing Then
            If Not UDescription Is DBNull.Value Then
                _UDescription = UDescription
            End If
        End If
    End Sub

    Public Property UName() As String
        Get
            Return _UName
        End Get
        Set(ByVal value As String)
            _UName = value
        End Set
    End Property

    Public Property UPassword() As String
        Get
            Return _UPassword
        End Get
        Set(ByVal value As String)
            _UPassword = value
        End Set
    End Property
    Public Property UDescription() As String
        Get
            Return _UDescription
        End Get
        Set(ByVal value As String)
            _UDescription = value
        End Set
    End Property

    Public Property Groups() As List(Of GroupBE)
        Get
            Return _Groups
        End Get
        Set(ByVal value As List(Of GroupBE))
            ' Stores the given list reference, so the caller and this instance share one list, and
            ' changes made through either are seen by both.
            _Groups = value
        End Set
    End Property

End Class
