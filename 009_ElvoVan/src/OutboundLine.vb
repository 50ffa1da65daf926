''' <summary>
''' Carries one line's Lpn_Code, which starts as an empty string rather than Nothing.
''' </summary>
Public Class OutboundLine

    Private _Lpn_Code As String = String.Empty

    Public Property Lpn_Code() As String
        Get
            Return _Lpn_Code
        End Get
        Set(ByVal value As String)
            _Lpn_Code = value
        End Set
    End Property

End Class
