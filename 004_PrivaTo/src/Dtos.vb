''' <summary>
''' Holds value-and-display pairs for list controls: DropDownList keeps a Long value, while the
''' nested ComboItemDto accepts any object as its value.
''' </summary>
Public Class DropDownList
    Public Property Value As Long
    Public Property Display As String
End Class

Public Class ObjectPairDto
Public Class ComboItemDto
    Private ValueField
    Private DisplayField As String

    Sub New(Value As Object, Display As String)
        ValueField = Value
        DisplayField = Display
    End Sub

    ''' <summary>
    ''' The stored object is converted to a String each time this is read.
    ''' </summary>
    ReadOnly Property Value As String
        Get
            Return Me.ValueField
        End Get
    End Property
    ReadOnly Property Display
        Get
            Return Me.DisplayField
        End Get
    End Property

End Class
End Class
