''' <summary>
''' Holds a Long value with its display text, set through either constructor or the properties.
''' </summary>
Public Class DropDownListItem
    Public Property Value As Long
    Public Property Display As String

    Public Sub New()
    End Sub

    Public Sub New(Value As Long, Display As String)
        Me.Value = Value
        Me.Display = Display
    End Sub

End Class
