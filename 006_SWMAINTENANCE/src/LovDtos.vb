' Pairs a stored value with its display text: ComboItemDto takes a value of any type,
' ComboItemTextDto a string value, and each can be built empty or with both fields.
Imports SW_MAINTENANCE
Public Class ComboItemDto
    Public Property Value As Object
    Public Property Display As String
    Public Sub New()

    End Sub
    Public Sub New(Value As Object, Display As String)
        Me.Value = Value
        Me.Display = Display
    End Sub

End Class
Public Class ComboItemTextDto
    Public Property Value As String
    Public Property Display As String
    Public Sub New()

    End Sub
    Public Sub New(Value As String, Display As String)
        Me.Value = Value
        Me.Display = Display
    End Sub

End Class
